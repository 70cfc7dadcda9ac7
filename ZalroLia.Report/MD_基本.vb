''' <summary>
''' Shared helper module for the forms: file and folder path checks, string and number formatting,
''' null-to-default conversion of database values, input validation with user messages, and a set of
''' public fields that forms share. Each Sub and Function body catches its own exceptions, resets
''' the cursor through GS_Cursors_Default, shows the exception message captioned with the routine's
''' name, and then returns a fallback value instead of rethrowing. Results are mostly string flags
''' ("OK"/"ERR", "有"/"無", "あり"/"なし") rather than Booleans, so callers compare text. Validation
''' routines report problems through GS_ERRMSG, and the date formatters build their text with
''' GF_数字_String変換.
''' </summary>
Module MD_基本


    Public G_データ種類_データ種類ID As Long

    Public G_分類_分類ID As Long

    Public G_データ管理_データ管理ID As Long

    Public G_KEY_環境 As Long

    ''' <summary>
    ''' Set once at startup to the executable's folder with a trailing backslash, so file names can
    ''' be appended directly. It is typed Object, so uses of it are late-bound.
    ''' </summary>
    Public G_フォルダ As Object = Application.StartupPath & "\"

    Public G_Object_アイコンデータ As Object

    Public G_アイコンフォルダ As String

    Public G_アイコンフォルダ_L As String

    Public G_アイコンフォルダPROG As String

    Public Const G_グリッド幅調整 As Integer = 15

    Public Const G_グリッド高さ調整 As Integer = 40

    Public Const G_決定_閉じるボタン間隔調整 As Integer = 2

    Public G_画像ファイル As String

    Public G_Object_アイコンID As Object

    Public G_Object_編集中 As Object

    Public G_Object_PictureBox As Object

    Public G_Object_ImageList As Object
    '''==============================================================

    Function GF_禁止文字変換(ByVal L_DATA As String) As String
        Try

            ' Both ASCII quote kinds and the typographic right single quote are turned into
            ' backquotes. For example, O'Neil"s becomes O`Neil`s. On failure the input is returned
            ' unchanged.
            Dim WK_宛先 As String = L_DATA.Replace("""", "`")
            WK_宛先 = WK_宛先.Replace("'", "`")
            WK_宛先 = WK_宛先.Replace("’", "`")

            GF_禁止文字変換 = WK_宛先

        Catch ex As Exception
            GF_禁止文字変換 = L_DATA
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_禁止文字変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the text contains a double quote, an apostrophe or a typographic right
    ''' single quote. Empty text leaves the result at its default, False. An exception also returns
    ''' True, so a failed check counts as "contains forbidden characters".
    ''' </summary>
    Function GF_禁止文字チェック(ByVal L_項目名 As String, ByVal L_DATA As String) As Boolean
        Try
            Dim L_index As Integer
            For L_index = 1 To Len(L_DATA)
                Select Case Mid(L_DATA, L_index, 1)
                    Case """"
                        ' Moving the index to the last position makes Next end the loop, so the
                        ' True result is not overwritten by later characters.
                        L_index = Len(L_DATA)
                        GF_禁止文字チェック = True
                    Case "'"
                        L_index = Len(L_DATA)
                        GF_禁止文字チェック = True
                    Case "’"
                        L_index = Len(L_DATA)
                        GF_禁止文字チェック = True
                    Case Else
                        GF_禁止文字チェック = False
                End Select
            Next
        Catch ex As Exception
            GF_禁止文字チェック = True
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_禁止文字チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Checks the path's shape first, then whether a file exists there. The parameter is ByRef, but
    ''' it is not modified here.
    ''' </summary>
    Function GF_ファイル_チェック7(ByRef L_ファイル As String) As String
        Try
            If GF_フォルダ_ファイル_チェック(L_ファイル) = "ERR" Then
                Return "ERR"
            End If

            If GF_ファイル_フォルダ_チェック(L_ファイル, "データ") = "無" Then
                Return "ERR"
            Else
                Return "OK"
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ファイル_チェック7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return "ERR"
        End Try
    End Function

    ''' <summary>
    ''' Accepts only a UNC path (leading \\) or a path whose second character is a colon and whose
    ''' first is a letter A–Z in either case. Anything shorter than 2 characters fails. Select Case
    ''' True stops at the first matching branch, so the empty branches mean "accept".
    ''' </summary>
    Function GF_フォルダ_ファイル_チェック(ByVal L_フォルダ As String) As String
        Try
            GF_フォルダ_ファイル_チェック = "OK"
            Select Case True
                Case L_フォルダ = "" : GF_フォルダ_ファイル_チェック = "ERR" : Exit Function
                Case Len(L_フォルダ) < 2 : GF_フォルダ_ファイル_チェック = "ERR" : Exit Function
                ' UNC paths are accepted without further checks, before the colon test could
                ' reject them.
                Case Mid(L_フォルダ, 1, 2) = "\\"
                Case Mid(L_フォルダ, 2, 1) <> ":" : GF_フォルダ_ファイル_チェック = "ERR" : Exit Function
                Case UCase(Mid(L_フォルダ, 1, 1)) = "A"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "B"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "C"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "D"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "E"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "F"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "G"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "H"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "I"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "J"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "K"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "L"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "M"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "N"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "O"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "P"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "Q"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "R"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "S"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "T"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "U"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "V"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "W"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "X"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "Y"
                Case UCase(Mid(L_フォルダ, 1, 1)) = "Z"
                Case Else : GF_フォルダ_ファイル_チェック = "ERR" : Exit Function
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_ファイル_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return "ERR"
        End Try
    End Function
    ''' <summary>
    ''' L_種類 = "データ" tests for a file. Any other value tests for a directory. Both return "有" or
    ''' "無", and an exception returns "無".
    ''' </summary>
    Function GF_ファイル_フォルダ_チェック(ByVal L_DATA As String, ByVal L_種類 As String) As String
        Try
            If L_種類 = "データ" Then
                If System.IO.File.Exists(L_DATA) Then
                    GF_ファイル_フォルダ_チェック = "有"
                Else
                    GF_ファイル_フォルダ_チェック = "無"
                End If
            Else
                '存在する場合の処理
                If System.IO.Directory.Exists(L_DATA) Then
                    GF_ファイル_フォルダ_チェック = "有"
                Else
                    GF_ファイル_フォルダ_チェック = "無"
                End If
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ファイル_フォルダ_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return "無"
        End Try
    End Function

    ''' <summary>
    ''' Scales the form's controls horizontally by the ratio of the current form width to 1024;
    ''' heights and vertical positions are left alone.
    ''' </summary>
    Sub GS_フォームサイズ_設定(ByVal L_Form As System.Windows.Forms.Form)
        Try
            Dim L_COUNT As Double
            Dim PControl As Control
            Dim PControlA As Control
            Dim L_TYPE_NAME As String
            ' For example, a form 1280 wide gives 1.25, so a control 80 wide at Left 200 becomes
            ' 100 wide at Left 250.
            L_COUNT = L_Form.Width / 1024
            For Each PControl In L_Form.Controls

                L_TYPE_NAME = TypeName(PControl)

                Select Case True
                    Case L_TYPE_NAME = "Panel"
                        ' For a Panel only its direct children are scaled; the panel itself keeps
                        ' its size and position.
                        For Each PControlA In PControl.Controls
                            PControlA.Width = PControlA.Width * L_COUNT
                            PControlA.Left = PControlA.Left * L_COUNT
                        Next

                    Case L_TYPE_NAME = "Frame"
                        PControl.Width = PControl.Width * L_COUNT
                        PControl.Left = PControl.Left * L_COUNT

                    Case L_TYPE_NAME = "PictureBox"
                        PControl.Width = PControl.Width * L_COUNT
                        PControl.Left = PControl.Left * L_COUNT

                    Case Else

                        PControl.Width = PControl.Width * L_COUNT

                        ' Small widths can round to 0 when shrinking, for example 1 × 0.5 = 0.5
                        ' rounds to 0, so widths are kept at least 1.
                        If PControl.Width < 1 Then
                            PControl.Width = 1
                        End If

                        PControl.Left = PControl.Left * L_COUNT

                End Select
            Next
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_フォームサイズ_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' The Windows shell function that finds the program associated with a file. It writes that
    ''' program's path into the StringBuilder buffer.
    ''' </summary>
    Declare Function FindExecutable Lib "shell32.dll" _
        (ByVal lpFile As String, ByVal lpDirectory As String, _
         ByVal lpResult As System.Text.StringBuilder) As Integer

    Function GF_EXE_Path() As String
        Try
            Return Application.ExecutablePath

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_EXE_Path", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return ""
        End Try
    End Function

    Function GF_EXE_Folder() As String
        Try
            Return Application.StartupPath.ToString

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_EXE_Folder", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Asks the shell which program opens the fixed path C:\test.txt and shows either that
    ''' program's path or a failure message.
    ''' </summary>
    Sub PCS_Main()
        Try
            Dim lpFile As String = "C:\test.txt"
            Dim LsResult As New System.Text.StringBuilder(255)

            Dim L_FF As Long = FindExecutable(lpFile, Nothing, LsResult)

            ' FindExecutable returns a value greater than 32 on success; smaller values are error
            ' codes.
            If L_FF > 32 Then
                GS_MSG(LsResult.ToString)
            Else
                GS_MSG("失敗しました。")

            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "PCS_Main", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Converts the first argument to a string and passes it with the text and the mode "フォルダ" to
    ''' GS_Process_処理.
    ''' </summary>
    Sub GS_エクスプローラ起動(ByVal L_エクスプローラ As Object, ByVal L_TEXT As Object)
        Try

            Dim L_FOLDER As String = L_エクスプローラ
            Call GS_Process_処理(L_FOLDER, L_TEXT, "フォルダ")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_エクスプローラ起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub


    ''' <summary>
    ''' Returns "ERR" when the path is empty or Dir finds nothing matching it, otherwise "OK". An
    ''' exception returns "", which is neither flag.
    ''' </summary>
    Function GF_ファイル_チェック(ByVal L_ファイル As String) As String
        Try
            ' Ordinal string comparison: the empty string and strings starting with a control
            ' character sort before a space and are rejected here.
            If L_ファイル < " " Then
                Return "ERR"
            End If

            GF_ファイル_チェック = "OK"
            ' Dir returns the first matching file name, or "" when nothing matches, so a wildcard
            ' pattern also passes if any file matches.
            Dim WK_ファイル As String = Dir(L_ファイル)
            If IsDBNull(WK_ファイル) Or WK_ファイル = "" Then
                GF_ファイル_チェック = "ERR"
            End If

        Catch ex As Exception
            GF_ファイル_チェック = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ファイル_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function


    ''' <summary>
    ''' Returns "OK" only when every character is an uppercase letter A–Z, a digit or a hyphen. Any
    ''' other character, including a lowercase letter, sets "ERR". The loop still finishes after a
    ''' failure, and an empty string gives "OK".
    ''' </summary>
    Function GF_半角文字_CHK(ByVal L_TEXT As String) As String
        Try
            Dim L_I As Integer
            GF_半角文字_CHK = "OK"
            For L_I = 1 To Len(L_TEXT)
                Select Case Mid(L_TEXT, L_I, 1)
                    Case "A"
                    Case "B"
                    Case "C"
                    Case "D"
                    Case "E"
                    Case "F"
                    Case "G"
                    Case "H"
                    Case "I"
                    Case "J"
                    Case "K"
                    Case "L"
                    Case "M"
                    Case "N"
                    Case "O"
                    Case "P"
                    Case "Q"
                    Case "R"
                    Case "S"
                    Case "T"
                    Case "U"
                    Case "V"
                    Case "W"
                    Case "X"
                    Case "Y"
                    Case "Z"
                    Case "0"
                    Case "1"
                    Case "2"
                    Case "3"
                    Case "4"
                    Case "5"
                    Case "6"
                    Case "7"
                    Case "8"
                    Case "9"
                    Case "0"
                    Case "-"
                    Case Else
                        GF_半角文字_CHK = "ERR"
                End Select
            Next

        Catch ex As Exception
            GF_半角文字_CHK = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_半角文字_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

#Region "ファイルフォルダ操作"


    ''' <summary>
    ''' Returns the path up to and including the last backslash. For example, C:\a\b.txt gives
    ''' C:\a\, and text without a backslash gives "".
    ''' </summary>
    Function xGF_フォルダ_抽出(ByVal L_データセット As String) As String
        Try
            Dim L_FOLDER As Integer
            ' Setting the loop variable to 0 ends the Step -1 loop at the next step, so only the
            ' last backslash counts.
            For L_AI = Len(L_データセット) To 1 Step -1
                If Mid(L_データセット, L_AI, 1) = "\" Then
                    L_FOLDER = L_AI
                    L_AI = 0
                End If
            Next

            xGF_フォルダ_抽出 = Mid(L_データセット, 1, L_FOLDER)
        Catch ex As Exception
            xGF_フォルダ_抽出 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Function

    ''' <summary>
    ''' Returns the text after the last backslash. For example, C:\a\b.txt gives b.txt. Without a
    ''' backslash the start stays at 1, so the whole string is returned.
    ''' </summary>
    Function GF_データセット_抽出(ByVal L_データセット As String) As String
        Try
            Dim L_FIRST As Integer = 1
            Dim L_LEN As Integer = Len(L_データセット)
            For L_AI = Len(L_データセット) To 1 Step -1
                If Mid(L_データセット, L_AI, 1) = "\" Then
                    L_FIRST = L_AI + 1
                    L_AI = 0
                End If
            Next
            GF_データセット_抽出 = Mid(L_データセット, L_FIRST, L_LEN - (L_FIRST) + 1)
        Catch ex As Exception
            GF_データセット_抽出 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データセット_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Like xGF_フォルダ_抽出 but without the trailing backslash. For example, C:\a\b.txt gives C:\a. A
    ''' leading or missing backslash leaves the length at 0, which gives "".
    ''' </summary>
    Function GF_フォルダ_抽出(ByVal L_データセット As String) As String
        Try
            Dim L_LAST As Integer
            Dim L_LEN As Integer = Len(L_データセット)
            For L_I = Len(L_データセット) To 1 Step -1
                If Mid(L_データセット, L_I, 1) = "\" Then
                    L_LAST = L_I - 1
                    L_I = 0
                End If
            Next
            GF_フォルダ_抽出 = Mid(L_データセット, 1, L_LAST)
        Catch ex As Exception
            GF_フォルダ_抽出 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Cuts at the last dot. For example, a.b.txt gives a.b. Text without a dot is returned whole.
    ''' </summary>
    Function GF_データ名_抽出(ByVal L_データセット As String) As String
        Try
            Dim L_LEN As Integer = Len(L_データセット)
            GF_データ名_抽出 = L_データセット
            For L_I = Len(L_データセット) To 1 Step -1
                If Mid(L_データセット, L_I, 1) = "." Then
                    GF_データ名_抽出 = Mid(L_データセット, 1, L_I - 1)
                    L_I = 0
                End If
            Next
        Catch ex As Exception
            GF_データ名_抽出 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ名_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Copies characters until the first dot. For example, a.b.txt gives a, whereas GF_データ名_抽出
    ''' gives a.b. Text without a dot is returned whole.
    ''' </summary>
    Function 保存_GF_データ名_抽出(ByVal L_データセット As String) As String
        Try
            Dim L_LEN As Integer = Len(L_データセット)
            保存_GF_データ名_抽出 = ""
            For L_I = 1 To Len(L_データセット)
                If Mid(L_データセット, L_I, 1) = "." Then
                    L_I = L_LEN
                Else
                    保存_GF_データ名_抽出 = 保存_GF_データ名_抽出 + Mid(L_データセット, L_I, 1)
                End If

            Next
        Catch ex As Exception
            保存_GF_データ名_抽出 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "保存_GF_データ名_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Collects characters from the end back to the last dot. For example, a.b.txt gives txt. Text
    ''' without a dot never hits Exit For, so the whole string comes back as the "extension".
    ''' </summary>
    Function GF_拡張子_抽出(ByVal L_データセット As String) As String
        Try


            GF_拡張子_抽出 = ""
            For L_I = Len(L_データセット) To 1 Step -1
                If Mid(L_データセット, L_I, 1) = "." Then
                    Exit For
                End If
                GF_拡張子_抽出 = Mid(L_データセット, L_I, 1) + GF_拡張子_抽出
            Next
        Catch ex As Exception
            GF_拡張子_抽出 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_拡張子_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Appends a backslash and asks Dir for a directory entry. Any non-empty answer counts as "OK".
    ''' Empty input and strings sorting before a space return "ERR".
    ''' </summary>
    Function GF_フォルダ_チェック(ByVal L_フォルダ As String) As String
        Try
            If L_フォルダ < " " Then
                Return "ERR"
            End If

            Dim WK_フォルダ As String = L_フォルダ & "\"
            Dim WK_DIR As String = Dir(WK_フォルダ, vbDirectory)

            If WK_DIR = "" Then
                GF_フォルダ_チェック = "ERR"
            Else
                Return "OK"
            End If
        Catch ex As Exception
            GF_フォルダ_チェック = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    ''' <summary>
    ''' Deletes the file only when Dir finds it, so a missing file is silently ignored rather than
    ''' raising an error from Kill.
    ''' </summary>
    Sub GS_ファイル_削除(ByVal L_フォルダ As String)
        Try
            Dim WK_フォルダ As String = Dir(L_フォルダ, vbNormal)

            If WK_フォルダ = "" Then Exit Sub
            Kill(L_フォルダ)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ファイル_削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the files ending in .jpg (in any case) directly inside L_フォルダA\L_フォルダB. Subfolders
    ''' and other files are kept.
    ''' </summary>
    Sub GS_フォルダ_削除1(ByVal L_フォルダA As String, ByVal L_フォルダB As String)
        Try
            Dim WK_フォルダ As String
            Dim WK_フォルダA As String

            WK_フォルダA = L_フォルダA & "\" & L_フォルダB & "\"
            WK_フォルダ = Dir(WK_フォルダA, vbDirectory)
            Do While WK_フォルダ <> ""
                Select True
                    Case WK_フォルダ = "." 'OK なにもしない
                    Case WK_フォルダ = ".." 'OK　なにもしない
                    ' GetAttr needs the full path, because Dir returns bare names.
                    Case (GetAttr(WK_フォルダA & WK_フォルダ) And vbDirectory) = vbDirectory
                        'フォルダの場合はなにもしない。

                    Case UCase(Right(WK_フォルダ, 4)) = ".JPG"
                        ' The upper-cased last 4 characters are compared, so .jpg, .JPG and .Jpg
                        ' all match, but .jpeg does not.
                        Kill(WK_フォルダA & WK_フォルダ)

                    Case Else

                End Select

                ' Dir with no arguments continues the enumeration started by Dir(WK_フォルダA,
                ' vbDirectory).
                WK_フォルダ = Dir()
            Loop

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_フォルダ_削除1", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Scans L_フォルダA for a subfolder named exactly L_フォルダB and removes it.
    ''' </summary>
    Sub GS_フォルダ_削除2(ByVal L_フォルダA As String, ByVal L_フォルダB As String)
        Try
            Dim WK_フォルダ As String
            Dim WK_フォルダA As String

            WK_フォルダA = L_フォルダA & "\"
            WK_フォルダ = Dir(WK_フォルダA, vbDirectory)
            Do While WK_フォルダ <> ""
                Select True
                    Case WK_フォルダ = "." 'OK なにもしない
                    Case WK_フォルダ = ".." 'OK　なにもしない
                    Case (GetAttr(WK_フォルダA & WK_フォルダ) And vbDirectory) = vbDirectory
                        'フォルダの場合
                        If WK_フォルダ = L_フォルダB Then
                            ' RmDir removes only an empty directory. If the folder still holds
                            ' files, the error goes to the catch block and its message is shown.
                            RmDir(WK_フォルダA & WK_フォルダ)
                        End If

                    Case Else
                        'なにもしない。
                End Select

                WK_フォルダ = Dir()
            Loop

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_フォルダ_削除2", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


#End Region

#Region "項目チェック（LOAD時及び、GOTFOUCS時）"


#End Region

    ''' <summary>
    ''' Returns 1 and shows a message when the value is DBNull or "", otherwise 0. For L_属性 = "数値"
    ''' the message asks for 0 instead of a blank. An exception returns 0, meaning "not empty".
    ''' </summary>
    Function GF_NULL_CHK(ByVal L_項目 As Object, ByVal L_項目名 As String, ByVal L_属性 As String) As Integer
        Try
            ' OrElse keeps a DBNull value from reaching the string comparison.
            If IsDBNull(L_項目) OrElse L_項目 = "" Then
                GF_NULL_CHK = 1
                If L_属性 = "数値" Then
                    GS_ERRMSG("GF_NULL_CHK", "入力しないときは" + L_項目名 + "に０を入力してください。")
                Else
                    GS_ERRMSG("GF_NULL_CHK", L_項目名 & "は必ず入力してください。")
                End If
            Else
                GF_NULL_CHK = 0
            End If
        Catch ex As Exception
            GF_NULL_CHK = 0
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_NULL_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Function
    '必須項目
    Function GF_ZERO_CHK(ByVal L_項目 As Object, ByVal L_項目名 As String) As Integer
        Try
            ' Like GF_NULL_CHK, but numeric zero also counts as missing, and the message is the
            ' same for every type.
            If IsDBNull(L_項目) OrElse L_項目 = "" OrElse L_項目 = 0 Then
                GF_ZERO_CHK = 1
                GS_ERRMSG("GF_ZERO_CHK", L_項目名 & "は必ず入力してください。")
            Else
                GF_ZERO_CHK = 0
            End If
        Catch ex As Exception
            GF_ZERO_CHK = 0
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ZERO_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

#Region "記入処理"


    ''' <summary>
    ''' Copies a database value into the ByRef target, storing Nothing for DBNull or an empty
    ''' string.
    ''' </summary>
    Sub GS_記入_ALPH(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : L_DATA1 = Nothing
                Case L_DATA2 = "" : L_DATA1 = Nothing
                Case Else : L_DATA1 = L_DATA2
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_ALPH", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Same as GS_記入_ALPH except that an empty string is copied as is; only DBNull becomes Nothing.
    ''' </summary>
    Sub GS_記入_OLE(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : L_DATA1 = Nothing
                Case Else : L_DATA1 = L_DATA2
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_OLE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Function form of GS_記入_ALPH. Because the return type is String, the blank cases return
    ''' Nothing, and an exception returns "".
    ''' </summary>
    Function GF_記入_ALPH_FORM(ByVal L_DATA2 As Object) As String
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : GF_記入_ALPH_FORM = Nothing
                Case L_DATA2 = "" : GF_記入_ALPH_FORM = Nothing
                Case Else : GF_記入_ALPH_FORM = L_DATA2
            End Select
        Catch ex As Exception
            GF_記入_ALPH_FORM = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_ALPH_FORM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Returns the value, or L_NAME as a fallback when the value is DBNull or "".
    ''' </summary>
    Function GF_記入_項目設定(ByVal L_DATA1 As Object, ByVal L_NAME As Object) As String

        Try
            Select Case True
                Case IsDBNull(L_DATA1) : GF_記入_項目設定 = L_NAME
                Case L_DATA1 = "" : GF_記入_項目設定 = L_NAME
                Case Else : GF_記入_項目設定 = L_DATA1
            End Select
        Catch ex As Exception
            GF_記入_項目設定 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_項目設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Only the first value decides the fallback. When it is present, all four values are joined
    ''' with CRLF between them, even if the later ones are empty.
    ''' </summary>
    Function GF_記入_項目設定4(ByVal L_DATA1 As Object, ByVal L_DATA2 As Object, ByVal L_DATA3 As Object, ByVal L_DATA4 As Object, ByVal L_NAME As Object) As String
        Try
            Select Case True
                Case IsDBNull(L_DATA1) : GF_記入_項目設定4 = L_NAME
                Case L_DATA1 = "" : GF_記入_項目設定4 = L_NAME
                Case Else : GF_記入_項目設定4 = L_DATA1 & Chr(13) & Chr(10) & L_DATA2 & Chr(13) & Chr(10) & L_DATA3 & Chr(13) & Chr(10) & L_DATA4
            End Select

        Catch ex As Exception
            GF_記入_項目設定4 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_項目設定4", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Fills a blank ByRef value with L_NAME in place and leaves a non-blank value untouched.
    ''' </summary>
    Sub GS_FORM_記入_項目設定(ByRef L_DATA1 As Object, ByVal L_NAME As String)
        Try


            Select Case True
                Case IsDBNull(L_DATA1) : L_DATA1 = L_NAME
                Case L_DATA1 = "" : L_DATA1 = L_NAME
                Case Else
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_FORM_記入_項目設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Falls back to a fixed font name when the stored value is DBNull or empty.
    ''' </summary>
    Function GF_FONT_記入_項目設定(ByVal L_DATA1 As Object) As String
        Try
            Select Case True
                Case IsDBNull(L_DATA1) : GF_FONT_記入_項目設定 = "ＭＳ Ｐゴシック"
                Case L_DATA1 = "" : GF_FONT_記入_項目設定 = "ＭＳ Ｐゴシック"
                Case Else : GF_FONT_記入_項目設定 = L_DATA1
            End Select
        Catch ex As Exception
            GF_FONT_記入_項目設定 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_FONT_記入_項目設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Returns the argument as given; DBNull is not converted.
    ''' </summary>
    Function GF_記入_ALPH_FORM_TO(ByVal L_DATA2 As Object) As Object
        Try
            GF_記入_ALPH_FORM_TO = L_DATA2
        Catch ex As Exception
            GF_記入_ALPH_FORM_TO = Nothing
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_ALPH_FORM_TO", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Turns DBNull into "" so the target can be used as text. Every other value, Nothing included,
    ''' is copied unchanged.
    ''' </summary>
    Sub GS_記入_NULLから変換(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : L_DATA1 = ""
                Case Else : L_DATA1 = L_DATA2
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_NULLから変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The parameter is a String, and a Nothing string compares equal to "", so Nothing also ends
    ''' up as Nothing.
    ''' </summary>
    Sub GS_記入_ALPH_FORM_TO(ByRef L_DATA1 As Object, ByVal L_DATA2 As String)
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : L_DATA1 = Nothing
                Case L_DATA2 = "" : L_DATA1 = Nothing
                Case Else : L_DATA1 = L_DATA2
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_ALPH_FORM_TO", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Same rules as GF_記入_ALPH_FORM, but it returns Object, so the result keeps the value's
    ''' original type.
    ''' </summary>
    Function GF_記入_ALPH_FORM_FROM(ByVal L_DATA2 As Object) As Object
        Try


            Select Case True
                Case IsDBNull(L_DATA2) : GF_記入_ALPH_FORM_FROM = Nothing
                Case L_DATA2 = "" : GF_記入_ALPH_FORM_FROM = Nothing
                Case Else : GF_記入_ALPH_FORM_FROM = L_DATA2
            End Select
        Catch ex As Exception
            GF_記入_ALPH_FORM_FROM = Nothing
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_ALPH_FORM_FROM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' DBNull becomes 0; any other value is copied without conversion.
    ''' </summary>
    Sub GS_記入_NUM(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : L_DATA1 = 0
                Case Else : L_DATA1 = L_DATA2
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_NUM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' CLng rounds to the nearest even number on .5, so 2.5 gives 2 and 3.5 gives 4. A value that
    ''' cannot be converted shows the error and returns 0.
    ''' </summary>
    Function GF_記入_NUM_LONG_FORM(ByVal L_DATA2 As Object) As Long
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : GF_記入_NUM_LONG_FORM = 0
                Case Else : GF_記入_NUM_LONG_FORM = CLng(L_DATA2)
            End Select
        Catch ex As Exception
            GF_記入_NUM_LONG_FORM = 0
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_NUM_LONG_FORM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Same as the Long version but keeps decimals. Non-numeric input shows the error and returns
    ''' 0.
    ''' </summary>
    Function GF_記入_NUM_Double_FORM(ByVal L_DATA2 As Object) As Double
        Try
            Select Case True
                Case IsDBNull(L_DATA2) : GF_記入_NUM_Double_FORM = 0
                Case Else : GF_記入_NUM_Double_FORM = CDbl(L_DATA2)
            End Select
        Catch ex As Exception
            GF_記入_NUM_Double_FORM = 0
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_NUM_Double_FORM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


#End Region

#Region "文字編集"

    ''' <summary>
    ''' Left-pads the number with zeros to L_桁数. For example, 7 with 2 gives 07. A number already at
    ''' least that long is returned unchanged, and the padding source holds at most 20 zeros.
    ''' </summary>
    Function GF_数字_String変換(ByVal L_数字 As Long, ByVal L_桁数 As Integer) As String
        Try

            Dim L_0 As String = "00000000000000000000"
            GF_数字_String変換 = CStr(L_数字)
            Dim L_LEN As Integer = Len(GF_数字_String変換)
            If L_桁数 > L_LEN Then
                GF_数字_String変換 = Left(L_0, L_桁数 - L_LEN) + GF_数字_String変換
            End If

        Catch ex As Exception
            GF_数字_String変換 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_数字_String変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Right-pads with spaces to L_桁数. For example, "ab" with 5 gives "ab   ". Text longer than
    ''' L_桁数 makes the length negative, so Left throws and the result is "".
    ''' </summary>
    Function GF_文字_変換(ByVal L_文字 As String, ByVal L_桁数 As Integer) As String
        Try

            Dim L_0 As String = Space(100)


            GF_文字_変換 = L_文字
            Dim L_LEN As Integer = Len(GF_文字_変換)
            ' At most 100 spaces can be added, because the padding source is Space(100).
            GF_文字_変換 = GF_文字_変換 + Left(L_0, L_桁数 - L_LEN)

        Catch ex As Exception
            GF_文字_変換 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_文字_変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Right-pads with zeros instead of spaces. For example, "12" with 5 gives 12000. The same
    ''' negative-length rule applies, and at most 100 zeros can be added.
    ''' </summary>
    Function GF_文字_変換_ZERO(ByVal L_文字 As String, ByVal L_桁数 As Integer) As String
        Try

            Dim L_0 As String = "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"


            GF_文字_変換_ZERO = L_文字
            Dim L_LEN As Integer = Len(GF_文字_変換_ZERO)
            GF_文字_変換_ZERO = GF_文字_変換_ZERO + Left(L_0, L_桁数 - L_LEN)

        Catch ex As Exception
            GF_文字_変換_ZERO = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_文字_変換_ZERO", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Rounds x to N decimal places, half away from zero, by working on the text of x × 10^N.
    ''' </summary>
    Function GF_四捨五入(ByVal x As Double, ByVal N As Long) As Double
        Try

            Dim ans As Double, str1 As String
            x = x * 10 ^ N
            ' Str puts a leading space before positive numbers, for example 12.5 gives " 12.5",
            ' and Val ignores that space.
            str1 = Str(x)
            Dim Num As Long, str3 As String
            str3 = ""
            Dim j As Long
            For j = 1 To Len(str1)
                If Mid(str1, j, 1) = "." Then
                    ' Only the first digit after the point decides rounding. For example, 1.25
                    ' with N=1 gives 12.5, then 12 plus 1, which is 13, and the result is 1.3.
                    ' -1.25 gives -1.3.
                    Num = Val(Mid(str1, j + 1, 1))
                    Exit For
                End If
                str3 = str3 & Mid(str1, j, 1)
            Next
            ans = Val(str3)
            ' Math.Sign makes negative values round away from zero. A value without a decimal
            ' point leaves Num at 0, so it is returned unchanged.
            If Num >= 5 Then ans = ans + Math.Sign(x)
            Return ans / 10 ^ N
        Catch ex As Exception
            GF_四捨五入 = 0
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_四捨五入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Truncates toward zero at N decimal places by dropping the text after the point. For example,
    ''' 3.75 with N=1 gives 37.5, then 37, and the result is 3.7.
    ''' </summary>
    Function GF_切り捨て(ByVal x As Double, ByVal N As Long) As Double
        Try

            Dim ans As Double, str1 As String
            x = x * 10 ^ N
            str1 = Str(x)
            Dim Num As Long, str3 As String
            str3 = ""
            Dim j As Long
            For j = 1 To Len(str1)
                If Mid(str1, j, 1) = "." Then
                    Num = Val(Mid(str1, j + 1, 1))
                    Exit For
                End If
                str3 = str3 & Mid(str1, j, 1)
            Next
            ans = Val(str3)
            Return ans / 10 ^ N
        Catch ex As Exception
            GF_切り捨て = 0
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_切り捨て", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Rounds away from zero at N decimal places whenever any nonzero digit follows the point. For
    ''' example, 3.25 with N=1 gives 32.5, then 32 plus 1, which is 33, and the result is 3.3.
    ''' </summary>
    Function GF_切り上げ(ByVal x As Double, ByVal N As Long) As Double
        Try

            Dim ans As Double, str1 As String
            x = x * 10 ^ N
            str1 = Str(x)
            Dim Num As Long, str3 As String
            str3 = ""
            Dim j As Long
            For j = 1 To Len(str1)
                If Mid(str1, j, 1) = "." Then
                    ' Unlike the rounding functions, Val reads all remaining digits here, so 32.05
                    ' also counts as a fraction (05 is greater than 0).
                    Num = Val(Mid(str1, j + 1))
                    Exit For
                End If
                str3 = str3 & Mid(str1, j, 1)
            Next
            ans = Val(str3)
            If Num > 0 Then ans = ans + Math.Sign(x)
            Return ans / 10 ^ N
        Catch ex As Exception
            GF_切り上げ = 0
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_切り上げ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns "なし" for empty text or text made only of the listed runs of spaces (up to 14), and
    ''' "あり" for anything else. For example, 15 spaces give "あり". Select Case True runs the first
    ''' matching branch, so an empty branch keeps "なし".
    ''' </summary>
    Function GF_入力_CHK(ByVal L_DATA As String) As String
        Try
            GF_入力_CHK = "なし"
            Select Case True
                Case IsDBNull(L_DATA)
                Case L_DATA = ""
                Case L_DATA = " "
                Case L_DATA = "  "
                Case L_DATA = "   "
                Case L_DATA = "    "
                Case L_DATA = "     "
                Case L_DATA = "      "
                Case L_DATA = "       "
                Case L_DATA = "        "
                Case L_DATA = "         "
                Case L_DATA = "          "
                Case L_DATA = "           "
                Case L_DATA = "            "
                Case L_DATA = "             "
                Case L_DATA = "              "
                Case L_DATA = " "
                Case L_DATA = "  "
                Case L_DATA = "   "
                Case L_DATA = "    "
                Case L_DATA = "     "
                Case L_DATA = "      "
                Case L_DATA = "       "
                Case L_DATA = "        "
                Case L_DATA = "         "
                Case L_DATA = "          "
                Case Else : GF_入力_CHK = "あり"
            End Select
        Catch ex As Exception
            GF_入力_CHK = "なし"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_入力_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Same check for an Object value. DBNull is tested first, so it never reaches the string
    ''' comparisons.
    ''' </summary>
    Function GF_入力_CHK_object(ByVal L_DATA As Object) As String
        Try
            GF_入力_CHK_object = "なし"

            Select Case True
                Case IsDBNull(L_DATA)
                Case L_DATA = ""
                Case L_DATA = " "
                Case L_DATA = "  "
                Case L_DATA = "   "
                Case L_DATA = "    "
                Case L_DATA = "     "
                Case L_DATA = "      "
                Case L_DATA = "       "
                Case L_DATA = "        "
                Case L_DATA = "         "
                Case L_DATA = "          "
                Case L_DATA = "           "
                Case L_DATA = "            "
                Case L_DATA = "             "
                Case L_DATA = "              "
                Case L_DATA = " "
                Case L_DATA = "  "
                Case L_DATA = "   "
                Case L_DATA = "    "
                Case L_DATA = "     "
                Case L_DATA = "      "
                Case L_DATA = "       "
                Case L_DATA = "        "
                Case L_DATA = "         "
                Case L_DATA = "          "
                Case Else : GF_入力_CHK_object = "あり"
            End Select
        Catch ex As Exception
            GF_入力_CHK_object = "なし"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_入力_CHK_object", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Used when a related item (L_基本項目) has been entered: this item must then not be blank.
    ''' Returns "ERR" and shows a message naming both items, otherwise "OK".
    ''' </summary>
    Function GF_必須_CHK_ALPH(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String
        Try
            GF_必須_CHK_ALPH = "ERR"
            Select Case True
                Case IsDBNull(L_DATA)
                Case L_DATA = ""
                Case Else : GF_必須_CHK_ALPH = "OK"
            End Select

            If GF_必須_CHK_ALPH = "ERR" Then
                GS_ERRMSG("GF_必須_CHK_ALPH", L_項目 & "が入力されていません。" & L_基本項目 + "が入力されている時は必ず入力して下さい。")
            End If

        Catch ex As Exception
            GF_必須_CHK_ALPH = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_必須_CHK_ALPH", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The reverse rule: when the related item is not entered, this item must be blank. A present
    ''' value gives "ERR" and a message.
    ''' </summary>
    Function GF_NULL_CHK_ALPH(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String
        Try
            GF_NULL_CHK_ALPH = "OK"
            Select Case True
                Case IsDBNull(L_DATA)
                Case L_DATA = ""
                Case Else : GF_NULL_CHK_ALPH = "ERR"
            End Select

            If GF_NULL_CHK_ALPH = "ERR" Then
                GS_ERRMSG("GF_NULL_CHK_ALPH", L_項目 & "が入力されています。" & L_基本項目 + "が入力されていない時は入力欄を空にして下さい。")
            End If

        Catch ex As Exception
            GF_NULL_CHK_ALPH = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_NULL_CHK_ALPH", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Numeric form of GF_必須_CHK_ALPH, where 0 also counts as not entered.
    ''' </summary>
    Function GF_必須_CHK_NUM(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String
        Try
            GF_必須_CHK_NUM = "ERR"
            Select Case True
                Case IsDBNull(L_DATA)
                Case L_DATA = ""
                Case L_DATA = 0
                Case Else : GF_必須_CHK_NUM = "OK"
            End Select

            If GF_必須_CHK_NUM = "ERR" Then
                GS_ERRMSG("GF_必須_CHK_NUM", L_項目 & "が入力されていません。" & L_基本項目 + "が入力されている時は必ず入力して下さい。")
            End If

        Catch ex As Exception
            GF_必須_CHK_NUM = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_必須_CHK_NUM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Numeric form of GF_NULL_CHK_ALPH: DBNull, "" and 0 all count as blank and give "OK".
    ''' </summary>
    Function GF_NULL_CHK_NUM(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String
        Try
            GF_NULL_CHK_NUM = "OK"
            Select Case True
                Case IsDBNull(L_DATA)
                Case L_DATA = ""
                Case L_DATA = 0
                Case Else : GF_NULL_CHK_NUM = "ERR"
            End Select

            If GF_NULL_CHK_NUM = "ERR" Then
                GS_ERRMSG("GF_NULL_CHK_NUM", L_項目 & "が入力されています。" & L_基本項目 + "が入力されていない時は入力欄を空にして下さい。")
            End If
        Catch ex As Exception
            GF_NULL_CHK_NUM = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_NULL_CHK_NUM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The caption is the calling routine's name, passed in as L_RTN, and a beep comes before the
    ''' message.
    ''' </summary>
    Sub GS_ERRMSG(ByVal L_RTN As String, ByVal L_MSG As String)
        Try
            Beep()
            MessageBox.Show(L_MSG, L_RTN, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ERRMSG", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the message with the fixed caption "メッセージ" and no beep.
    ''' </summary>
    Sub GS_MSG(ByVal L_MSG As String)
        Try
            MessageBox.Show(L_MSG, "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_MSG", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a 14-character timestamp as year, month, day, hour, minute and second, with every
    ''' part but the year zero-padded to 2 digits. For example, month 3, day 7, hour 9 become 03, 07
    ''' and 09. The year is not padded, so years below 1000 give a shorter string.
    ''' </summary>
    Function GF_日付_変換(ByVal L_DATE As Date) As String
        Try
            Dim L_YEAR As Integer = Year(L_DATE)
            Dim L_MONTH As Integer = Month(L_DATE)
            Dim L_DAY As Integer = DateAndTime.Day(L_DATE)
            Dim L_HOUR As Integer = Hour(L_DATE) 'H 0～23
            Dim L_MINUTE As Integer = Minute(L_DATE) '- 分 0～59
            Dim L_SECOND As Integer = Second(L_DATE) 'S 0～59
            Dim W_YEAR_S As String = CStr(L_YEAR)
            Dim W_MONTH_S As String = GF_数字_String変換(L_MONTH, 2)
            Dim W_DAY_S As String = GF_数字_String変換(L_DAY, 2)
            Dim W_HOUR_S As String = GF_数字_String変換(L_HOUR, 2)
            Dim W_MINUTE_S As String = GF_数字_String変換(L_MINUTE, 2)
            Dim W_SECOND_S As String = GF_数字_String変換(L_SECOND, 2)
            GF_日付_変換 = W_YEAR_S + W_MONTH_S + W_DAY_S + W_HOUR_S + W_MINUTE_S + W_SECOND_S
        Catch ex As Exception
            GF_日付_変換 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_日付_変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    ''' <summary>
    ''' Same format as GF_日付_変換 but stops after the day, giving 8 characters for a 4-digit year.
    ''' </summary>
    Function GF_年月日_変換(ByVal L_DATE As Date) As String
        Try
            Dim L_YEAR As Integer = Year(L_DATE)
            Dim L_MONTH As Integer = Month(L_DATE)
            Dim L_DAY As Integer = DateAndTime.Day(L_DATE)
            Dim W_YEAR_S As String = CStr(L_YEAR)
            Dim W_MONTH_S As String = GF_数字_String変換(L_MONTH, 2)
            Dim W_DAY_S As String = GF_数字_String変換(L_DAY, 2)
            GF_年月日_変換 = W_YEAR_S + W_MONTH_S + W_DAY_S

        Catch ex As Exception
            GF_年月日_変換 = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_年月日_変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Validates numeric text in either a DataGridView cell (L_種類 = "DataGridView", coloured
    ''' through Style) or a control (coloured through BackColor). It returns True when there is an
    ''' error and marks the entry orange; the colour is reset to white first. An exception leaves
    ''' the result False.
    ''' </summary>
    Function GF_Object_数字項目コード_チェック(ByVal L_種類 As String, ByVal L_数字項目 As Object, ByVal L_項目名 As String, ByVal L_小数点桁数 As Integer) As Boolean
        Try
            GF_Object_数字項目コード_チェック = False

            Dim L_指定位置 As Integer
            Dim L_桁数 As Integer
            Dim L_右項目 As Integer
            Dim L_小数点 As Integer

            ' Cells and controls expose the colour differently, so each colour change is done in
            ' both forms.
            If L_種類 = "DataGridView" Then
                L_数字項目.Style.BackColor = Color.White
            Else
                L_数字項目.BackColor = Color.White
            End If

            If L_数字項目.Text = "" Then
                ' Empty input is replaced with 0 and accepted, skipping the later checks.
                L_数字項目.Text = 0
                GoTo EXIT_GS_Object_数字項目コード_チェック
            End If

            If IsNumeric(L_数字項目.Text) Then
            Else
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If

                GS_ERRMSG("GF_Object_数字項目コード_チェック", L_項目名 & "は数字を入力して下さい。")
                GF_Object_数字項目コード_チェック = True
                GoTo EXIT_GS_Object_数字項目コード_チェック
            End If

            ' The late-bound comparison converts the text to a number, so for example "2000000001"
            ' fails and "2000000000" passes.
            If L_数字項目.Text > 2000000000 Then
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If

                GS_ERRMSG("GF_Object_数字項目コード_チェック", L_項目名 & "は2000000000以下で入力して下さい。")
                GF_Object_数字項目コード_チェック = True
                GoTo EXIT_GS_Object_数字項目コード_チェック
            End If

            L_小数点 = 0
            ' Only the first decimal point counts; text without one skips the decimal-place check.
            For L_指定位置 = 1 To Len(L_数字項目.Text)
                If Mid(L_数字項目.Text, L_指定位置, 1) = "." Then
                    L_小数点 = L_指定位置
                    Exit For
                End If
            Next

            If L_小数点 = 0 Then
                GoTo EXIT_GS_Object_数字項目コード_チェック
            End If

            L_右項目 = L_小数点 - 1
            ' Digits after the point: "1.234" has the point at position 2, so 5 - 2 = 3. With
            ' L_小数点桁数 = 2 that fails, and the message mentions 3 digits.
            L_桁数 = Len(L_数字項目.Text) - L_小数点
            If L_桁数 > L_小数点桁数 Then
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If

                GS_ERRMSG("GF_Object_数字項目コード_チェック", L_項目名 & "は小数点" & L_小数点桁数 + 1 & "桁以下が入力されています。")
                GF_Object_数字項目コード_チェック = True
                GoTo EXIT_GS_Object_数字項目コード_チェック
            End If
' Every failed check jumps here with GoTo, so later checks run only on text that passed the
' earlier ones.
EXIT_GS_Object_数字項目コード_チェック:
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_Object_数字項目コード_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

End Module
