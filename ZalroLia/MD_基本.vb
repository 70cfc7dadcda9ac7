Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' With Option Strict Off, the Object parameters throughout this module (text boxes, grid cells,
''' buttons) are late-bound, so a member such as Text, BackColor or Style that the passed object
''' lacks fails only at run time and ends in that method's Catch.
''' </summary>
Module MD_基本

    '基本変数

    Private dbE As New DAO.DBEngine


    Public G_データ種類_データ種類ID As Long
    Public G_分類_分類ID As Long
    Public G_データ管理_データ管理ID As Long
    Public G_KEY_環境 As Long

    Public G_Object_アイコンデータ As Object
    Public G_アイコンフォルダ As String
    Public G_アイコンフォルダ_L As String
    Public G_アイコンフォルダPROG As String

    '共通定数
    Public Const G_グリッド幅調整 As Integer = 15
    Public Const G_グリッド高さ調整 As Integer = 40

    Public Const G_決定_閉じるボタン間隔調整 As Integer = 2


    ''' <summary>
    ''' This is set once when the module is first used, so it holds the application folder with a
    ''' trailing backslash; later changes to the working directory do not affect it.
    ''' </summary>
    Public G_フォルダ As Object = System.Windows.Forms.Application.StartupPath & "\"
    Public G_画像ファイル As String

    Public G_Object_アイコンID As Object

    Public G_Object_編集中 As Object
    Public G_Object_PictureBox As Object
    Public G_Object_ImageList As Object

    ''' <summary>
    ''' This is a Win32 shell32 call: it fills lpResult with the path of the program associated with
    ''' lpFile and returns a value above 32 on success, so the StringBuilder must be large enough
    ''' for a full path.
    ''' </summary>
    Public Declare Function FindExecutable Lib "shell32.dll" _
(ByVal lpFile As String, _
ByVal lpDirectory As String, _
ByVal lpResult As System.Text.StringBuilder) As Integer

    Public Sub GS_ファイル_削除(ByVal L_ファイル As String)

        Try

            Dim ファイル As String

            'ファイル存在チェック

            ファイル = Dir(L_ファイル)

            ' Dir returns an empty string when nothing matches, so a missing file is skipped
            ' without a message; Kill also accepts wildcards, so a pattern such as *.tmp removes
            ' every match.
            If ファイル = "" Then
                Exit Sub
            End If

            Kill(L_ファイル)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ファイル_削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Validates a phone number held in a text control: it returns "OK" or "ERR", colours the
    ''' control orange on failure and shows a message; empty input is accepted.
    ''' </summary>
    Public Function GF_TEL_CHK(ByVal L_項目 As String, ByVal L_TEL As Object) As String

        Try

            GF_TEL_CHK = "OK"
            ' The colour is reset to white first, so an earlier error colour is cleared once the
            ' value becomes valid.
            L_TEL.BackColor = Color.White

            ' Text that sorts below a space, including an empty string, counts as not entered and
            ' passes.
            If True = (L_TEL.text < " ") Then
                GF_TEL_CHK = "OK"
                Exit Function
            End If

            ' At least two hyphens are required. For "03-1234-5678" the first hyphen is at 3 and
            ' the search from 4 finds one at 8, giving OK; "031234-5678" has its only hyphen at 7
            ' and nothing from 8 on, giving ERR.
            If True = (InStr(1, L_TEL.text, "-") = 0) Then
                GF_TEL_CHK = "ERR"
                L_TEL.BackColor = Color.Orange
            ElseIf True = (InStr(InStr(1, L_TEL.text, "-") + 1, L_TEL.text, "-") = 0) Then
                L_TEL.BackColor = Color.Orange
                GF_TEL_CHK = "ERR"
            End If

            If GF_TEL_CHK = "ERR" Then
                Call GS_ERRMSG("電話番号チェック", L_項目 & "は'0～X-X～X-X～X'で入力してください。")
            End If

        Catch ex As Exception
            GF_TEL_CHK = "ERR"
            L_TEL.BackColor = Color.Orange
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_TEL_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    ''' <summary>
    ''' Required-field check that returns True when the field is empty, so True means error. With
    ''' L_種類 "DataGridView" the object is treated as a grid cell and coloured through Style; any
    ''' other value colours the control itself.
    ''' </summary>
    Public Function GF_Object_必須_チェック(ByVal L_種類 As String, _
                                           ByVal L_項目 As Object, _
                                           ByVal L_項目名 As String) As Boolean

        Try
            GF_Object_必須_チェック = False

            If L_種類 = "DataGridView" Then
                L_項目.Style.BackColor = Color.White

            Else
                L_項目.BackColor = Color.White

            End If


            ' Empty text or DBNull counts as missing: the field turns orange and a message names
            ' it.
            If L_項目.Text = "" Or L_項目.Text Is DBNull.Value Then
                If L_種類 = "DataGridView" Then
                    L_項目.Style.BackColor = Color.Orange

                Else
                    L_項目.BackColor = Color.Orange
                End If
                GS_ERRMSG("GF_Object_必須_チェック", L_項目名 & "は必ず入力して下さい。")
                GF_Object_必須_チェック = True
                Exit Function
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_Object_必須_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Both table checks run even when the first fails, so the user may see two messages; the
    ''' result is "無" if either database is missing and "有" only when both are found.
    ''' </summary>
    Public Function GF_データベース_存在チェック() As String
        Dim データベース_変数 As String

        Try

            GF_データベース_存在チェック = "有"

            データベース_変数 = GF_データベース_チェック("T_アイコン", "表示", "マスターDBが設定されていません。環境設定を行って下さい。")
            If データベース_変数 = "無" Then
                GF_データベース_存在チェック = "無"
            End If

            データベース_変数 = GF_データベース_チェック("T_データ管理", "表示", "メインDBが設定とされていません。環境設定を行って下さい。")
            If データベース_変数 = "無" Then
                GF_データベース_存在チェック = "無"
            End If


        Catch ex As Exception
            GF_データベース_存在チェック = "無"
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_データベース_存在チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Opens the local database file, reads the path that the named linked table points to, and
    ''' returns that path if the file exists, otherwise "無"; with L_MSG "表示" a missing file also
    ''' shows L_CMT.
    ''' </summary>
    Public Function GF_データベース_チェック(ByVal L_TABLE As String, _
                                             ByVal L_MSG As String, ByVal L_CMT As String) As String

        Dim L_DB As DAO.Database
        Dim L_DB_PATH As String
        Dim L_cont As Integer
        Dim L_データベース As String
        Dim カレントフォルダ As String

        Try

            カレントフォルダ = System.IO.Directory.GetCurrentDirectory()
            カレントフォルダ = カレントフォルダ & "\QUAVORO-Manager.mdb"
            ' The file is looked for in the process's current directory, not the application
            ' folder, so the result depends on the working directory at call time.
            L_DB = dbE.OpenDatabase(カレントフォルダ, True, False, ";pwd=YOUR_DB_PASSWORD")


            L_DB_PATH = L_DB.TableDefs(L_TABLE).Connect
            ' ";DATABASE=" is ten characters long, so adding 10 to its position gives the first
            ' character of the path: for ";DATABASE=D:\data\main.mdb" InStr gives 1, and Mid from
            ' 11 yields "D:\data\main.mdb".
            L_cont = InStr(L_DB_PATH, ";DATABASE=") + 10
            L_DB_PATH = Mid(L_DB_PATH, L_cont)

            If GF_ファイル_フォルダ_チェック(L_DB_PATH, "データ") = "有" Then
                L_データベース = L_DB_PATH
            Else
                L_データベース = "無"
                If L_MSG = "表示" Then
                    GS_ERRMSG("GF_データベース_チェック", L_CMT)
                End If
            End If
            L_DB.Close()

        Catch ex As Exception
            ' Any failure, such as a table name that is not there or a file that cannot be opened,
            ' gives "無" without a message.
            L_データベース = "無"
            Cursor.Current = Cursors.Default
        End Try
        GF_データベース_チェック = L_データベース

    End Function

    ''' <summary>
    ''' Numeric-field check on a control or grid cell that returns True on error. Empty or zero
    ''' input is rewritten as a zero in the field and accepted, non-numeric text is rejected, and so
    ''' is a value with more decimal places than L_小数点桁数.
    ''' </summary>
    Public Function GF_Object_数字項目_チェック(ByVal L_種類 As String, _
                                                ByVal L_数字項目 As Object, _
                                                ByVal L_項目名 As String, _
                                                ByVal L_小数点桁数 As Long) As Boolean

        Dim L_start As Long
        Dim L_end As Long
        Dim L_cont As Long
        Dim L_cont1 As Long
        Dim L_cont2 As Long

        '桁数チェック

        Try
            GF_Object_数字項目_チェック = False
            If L_種類 = "DataGridView" Then
                L_数字項目.Style.BackColor = Color.White
            Else
                L_数字項目.BackColor = Color.White
            End If

            If L_数字項目.Text = "" Then
                ' The zero text written depends on L_小数点桁数; values outside 0 to 7 write a plain 0.
                Select Case L_小数点桁数
                    Case 0
                        L_数字項目.Text = 0
                    Case 1
                        L_数字項目.Text = "0.0"
                    Case 2
                        L_数字項目.Text = "0.000"
                    Case 3
                        L_数字項目.Text = "0.0000"
                    Case 4
                        L_数字項目.Text = "0.00000"
                    Case 5
                        L_数字項目.Text = "0.000000"
                    Case 6
                        L_数字項目.Text = "0.0000000"
                    Case 7
                        L_数字項目.Text = "0.00000000"
                    Case Else
                        L_数字項目.Text = 0
                End Select
                Exit Function
            End If

            If Validation.IsNumeric(L_数字項目.Text) Then
            Else
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If
                GS_ERRMSG("GF_Object_数字項目_チェック", L_項目名 & "は数字を入力して下さい。")
                GF_Object_数字項目_チェック = True
                Exit Function

            End If

            ' The text is compared late-bound with 0, so "0", "00" or "0.0" all count as zero and
            ' are rewritten to the standard zero text for the field.
            If L_数字項目.Text = 0 Then
                Select Case L_小数点桁数
                    Case 0
                        L_数字項目.Text = 0
                    Case 1
                        L_数字項目.Text = "0.0"
                    Case 2
                        L_数字項目.Text = "0.000"
                    Case 3
                        L_数字項目.Text = "0.0000"
                    Case 4
                        L_数字項目.Text = "0.00000"
                    Case 5
                        L_数字項目.Text = "0.000000"
                    Case 6
                        L_数字項目.Text = "0.0000000"
                    Case 7
                        L_数字項目.Text = "0.00000000"
                    Case Else
                        L_数字項目.Text = 0
                End Select
                Exit Function
            End If

            L_start = 0
            L_end = 1
            L_cont1 = Len(L_数字項目.Text)

            ' The loop finds the first decimal point; L_start stays 0 when there is none, and an
            ' integer value is then accepted.
            For L_cont = L_end To L_cont1

                If Mid(L_数字項目.Text, L_cont, 1) = "." Then
                    L_start = L_cont
                    Exit For

                End If
            Next

            If L_start = 0 Then
                Exit Function
            End If

            L_cont = L_start - 1
            ' This counts the digits after the point: for "12.345" the length is 6 and the point
            ' is at 3, giving 3 decimals, which is an error when L_小数点桁数 is 2.
            L_cont2 = Len(L_数字項目.Text) - L_start
            If L_cont2 > L_小数点桁数 Then
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If
                GS_ERRMSG("GF_Object_数字項目_チェック", L_項目名 & "は小数点" & L_小数点桁数 + 1 & "桁以下が入力されています。")
                GF_Object_数字項目_チェック = True
                Exit Function
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_Object_数字項目_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function
    ''' <summary>
    ''' Disabling is immediate. Enabling first lets pending window messages run, such as clicks
    ''' queued while the button was disabled, so they are handled while it is still disabled; it
    ''' then waits 500 ms on the calling thread before turning the button back on.
    ''' </summary>
    Public Sub GS_ボタン制御(ByVal L_Object_ボタン As Object, ByVal L_Enabled As Boolean)

        Try

            If L_Enabled = False Then
                L_Object_ボタン.Enabled = L_Enabled
            Else
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                L_Object_ボタン.Enabled = L_Enabled
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GS_ボタン制御", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Returns "ERR" with a message when the main database file is missing or its lock file exists,
    ''' and "OK" otherwise.
    ''' </summary>
    Public Function GF_システム起動_チェック(ByVal L_メインDB As String) As String

        Dim L_cont As Integer
        Dim L_DB As String

        Try


            GF_システム起動_チェック = "OK"

            If GF_ファイル_フォルダ_チェック(L_メインDB, "データ") = "無" Then
                GS_ERRMSG("システム起動_チェック", "メインDBがありません。")
                GF_システム起動_チェック = "ERR"
                Exit Function
            End If

            L_DB = L_メインDB
            L_cont = Len(L_DB)

            ' The last three characters are replaced with LDB, so "C:\data\main.mdb" becomes
            ' "C:\data\main.LDB". Access keeps such a lock file beside a database while it is
            ' open, so its presence is read as the system already running.
            If GF_ファイル_フォルダ_チェック(Mid(L_DB, 1, L_cont - 3) & "LDB", "データ") = "有" Then
                GS_ERRMSG("システム起動_チェック", "システムが起動しています。システムを終了して下さい。")
                GF_システム起動_チェック = "ERR"
                Exit Function

            End If


        Catch ex As Exception
            GF_システム起動_チェック = "ERR"
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GF_システム起動_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function


    ''' <summary>
    ''' Each call gives the next tab position from the shared counter G_TabIndex, so controls get
    ''' their tab order in the order they are passed in; the counter is incremented before use and
    ''' is not reset here.
    ''' </summary>
    Public Sub GS_TabIndex(ByVal L_Object)


        Try

            G_TabIndex = G_TabIndex + 1
            L_Object.TabIndex = G_TabIndex


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "GS_TabIndex", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' The double quote, the apostrophe and ’ are each replaced with a backquote, so "O'Neil"
    ''' becomes "O`Neil"; on error the input is returned unchanged.
    ''' </summary>
    Public Function GF_禁止文字変換(ByVal L_DATA As String) As String

        Try

            Dim データ As String

            データ = L_DATA.Replace("""", "`")
            データ = データ.Replace("'", "`")
            データ = データ.Replace("’", "`")

            GF_禁止文字変換 = データ

        Catch ex As Exception
            GF_禁止文字変換 = L_DATA
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_禁止文字変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Returns True once a double quote, apostrophe or ’ is found, because setting L_cont to the
    ''' length ends the loop after that character. An empty string leaves the result at its default,
    ''' False.
    ''' </summary>
    Public Function GF_禁止文字チェック(ByVal L_項目名 As String, ByVal L_DATA As String) As Boolean

        Dim L_cont As Integer

        Try

            For L_cont = 1 To Len(L_DATA)
                Select Case Mid(L_DATA, L_cont, 1)
                    Case """"
                        L_cont = Len(L_DATA)
                        GF_禁止文字チェック = True
                    Case "'"
                        L_cont = Len(L_DATA)
                        GF_禁止文字チェック = True
                    Case "’"
                        L_cont = Len(L_DATA)
                        GF_禁止文字チェック = True
                    Case Else
                        GF_禁止文字チェック = False
                End Select
            Next

        Catch ex As Exception
            GF_禁止文字チェック = True
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_禁止文字チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Returns "OK" only when the path passes the format check in GF_フォルダ_ファイル_チェック and the file
    ''' exists. L_ファイル is passed ByRef but is not changed.
    ''' </summary>
    Public Function GF_ファイル_チェック7(ByRef L_ファイル As String) As String


        Try

            If GF_フォルダ_ファイル_チェック(L_ファイル) = "ERR" Then
                GF_ファイル_チェック7 = "ERR"
                Exit Function
            End If

            If GF_ファイル_フォルダ_チェック(L_ファイル, "データ") = "無" Then
                GF_ファイル_チェック7 = "ERR"
            Else
                GF_ファイル_チェック7 = "OK"
            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ファイル_チェック7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GF_ファイル_チェック7 = "ERR"
        End Try

    End Function
    ''' <summary>
    ''' Checks only the form of a path, not whether it exists. A UNC path starting with \\ gives
    ''' "OK", as does a path starting with / where / is the directory separator, or a drive letter
    ''' from A to Z in either case followed by a colon. Anything else gives "ERR", including empty
    ''' or one-character input.
    ''' </summary>
    Public Function GF_フォルダ_ファイル_チェック(ByVal L_フォルダ As String) As String

        Try

            GF_フォルダ_ファイル_チェック = "OK"

            Const True_ = True
            If True_ = (L_フォルダ = "") Then
                GF_フォルダ_ファイル_チェック = "ERR"
                Exit Function
            End If

            If True_ = (Len(L_フォルダ) < 2) Then
                GF_フォルダ_ファイル_チェック = "ERR"
                Exit Function
            End If

            ' And binds tighter than Or, so the / case applies only on systems whose separator is
            ' /, while \\ is accepted on any system.
            If True_ = (Mid(L_フォルダ, 1, 2) = "\\" Or Mid(L_フォルダ, 1, 1) = "/" And IO.Path.DirectorySeparatorChar = "/"c) Then
                Exit Function
            End If

            ' A second character other than a colon fails here, so "data\file" is rejected; "1:"
            ' passes this test but matches no letter and fails at the end.
            If True_ = (Mid(L_フォルダ, 2, 1) <> ":") Then
                GF_フォルダ_ファイル_チェック = "ERR"
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "A") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "B") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "C") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "D") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "E") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "F") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "G") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "H") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "I") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "J") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "K") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "L") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "M") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "N") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "O") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "P") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "Q") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "R") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "S") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "T") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "U") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "V") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "W") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "X") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "Y") Then
                Exit Function
            End If

            If True_ = (UCase(Mid(L_フォルダ, 1, 1)) = "Z") Then
                Exit Function
            End If

            GF_フォルダ_ファイル_チェック = "ERR"


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_ファイル_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GF_フォルダ_ファイル_チェック = "ERR"
        End Try

    End Function
    ''' <summary>
    ''' With L_種類 "データ" this checks for a file, and with any other value for a folder; it returns
    ''' "有" or "無". File.Exists and Directory.Exists return False for an empty or malformed path
    ''' instead of raising.
    ''' </summary>
    Public Function GF_ファイル_フォルダ_チェック(ByVal L_DATA As String, ByVal L_種類 As String) As String

        Try

            If L_種類 = "データ" Then
                If System.IO.File.Exists(L_DATA) Then
                    GF_ファイル_フォルダ_チェック = "有"
                Else
                    GF_ファイル_フォルダ_チェック = "無"
                End If

            Else
                If System.IO.Directory.Exists(L_DATA) Then
                    GF_ファイル_フォルダ_チェック = "有"
                Else
                    GF_ファイル_フォルダ_チェック = "無"
                End If

            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ファイル_フォルダ_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GF_ファイル_フォルダ_チェック = "無"
        End Try
    End Function
    ''' <summary>
    ''' Scales the horizontal layout to the form's width against a 1024-pixel design: a form 1280
    ''' wide gives a factor of 1.25, so a width of 100 becomes 125 and a Left of 40 becomes 50.
    ''' Heights and tops stay unchanged, and calling it again scales again from the new values.
    ''' </summary>
    Public Sub GS_フォームサイズ_設定(ByVal L_Form As Form)


        Dim L_cont As Double
        Dim L_Control As Control
        Dim L_Control_From As Control

        Try

            L_cont = L_Form.Width / 1024

            For Each L_Control In L_Form.Controls

                'パネル処理
                Select Case TypeName(L_Control)
                    ' A Panel keeps its own size, and only its direct children are scaled; deeper
                    ' nesting is not visited.
                    Case "Panel"

                        For Each L_Control_From In L_Control.Controls

                            L_Control_From.Width = L_Control_From.Width * L_cont
                            L_Control_From.Left = L_Control_From.Left * L_cont

                        Next
                    Case "Frame"

                        L_Control.Width = L_Control.Width * L_cont

                        L_Control.Left = L_Control.Left * L_cont

                    Case "PictureBox"

                        L_Control.Width = L_Control.Width * L_cont

                        L_Control.Left = L_Control.Left * L_cont

                    Case Else
                        ' The Double product is converted to an integer when it is assigned; only
                        ' this branch keeps very narrow controls at least 1 pixel wide.
                        L_Control.Width = L_Control.Width * L_cont
                        If L_Control.Width < 1 Then
                            L_Control.Width = 1
                        End If
                        L_Control.Left = L_Control.Left * L_cont

                End Select
            Next


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_フォームサイズ_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
#Region "共通関数"
    ''' <summary>
    ''' Returns the full path of the running executable, including its file name.
    ''' </summary>
    Public Function GF_EXE_Path() As String


        Try

            GF_EXE_Path = System.Windows.Forms.Application.ExecutablePath

        Catch ex As Exception
            GF_EXE_Path = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_EXE_Path", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Returns the executable's folder without a trailing backslash, unlike G_フォルダ.
    ''' </summary>
    Public Function GF_EXE_Folder() As String


        Try

            GF_EXE_Folder = System.Windows.Forms.Application.StartupPath

        Catch ex As Exception
            GF_EXE_Folder = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_EXE_Folder", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Looks up the program associated with the fixed file name and shows its path, or shows a
    ''' failure message when FindExecutable returns 32 or less.
    ''' </summary>
    Public Sub PCS_Main()
        Const XLS_FILE As String = "C:\test.txt"
        Dim Msg As New System.Text.StringBuilder(255)

        Try

            If FindExecutable(XLS_FILE, Nothing, Msg) > 32 Then
                GS_MSG(Msg.ToString)
            Else
                GS_MSG("失敗しました。")
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "PCS_Main", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' The first argument is converted to a string and passed with the type "フォルダ" to
    ''' GS_Process_処理, which does the launch.
    ''' </summary>
    Public Sub GS_エクスプローラ起動(ByVal L_エクスプローラ As Object, ByVal L_TEXT As Object)


        Try

            Dim エクスプローラ As String
            エクスプローラ = L_エクスプローラ
            Call GS_Process_処理(エクスプローラ, L_TEXT, "フォルダ")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_エクスプローラ起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Returns "ERR" for empty input or when Dir finds no match, and "OK" otherwise. Dir accepts
    ''' wildcards, so a pattern that matches any file counts as present. On an exception the result
    ''' is an empty string, which is neither value.
    ''' </summary>
    Public Function GF_ファイル_チェック(ByVal L_ファイル As String) As String
        Dim ファイル As String

        Try

            If L_ファイル < " " Then
                GF_ファイル_チェック = "ERR"
                Exit Function
            End If

            GF_ファイル_チェック = "OK"

            'ファイル存在チェック
            ファイル = Dir(L_ファイル)

            If IsDBNull(ファイル) Or ファイル = "" Then
                GF_ファイル_チェック = "ERR"
            End If

        Catch ex As Exception
            GF_ファイル_チェック = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ファイル_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Accepts only uppercase A to Z, the digits 0 to 9 and the hyphen, so lowercase or full-width
    ''' characters give "ERR". The loop does not stop at the first bad character, but once the
    ''' result is "ERR" it stays so. An empty string returns "OK".
    ''' </summary>
    Public Function GF_半角文字_CHK(ByVal L_TEXT As String) As String

        Dim L_cont As Integer
        Dim L_cont1 As Integer

        Try

            GF_半角文字_CHK = "OK"

            L_cont1 = Len(L_TEXT)

            For L_cont = 1 To L_cont1

                Select Case Mid(L_TEXT, L_cont, 1)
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
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_半角文字_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Returns the part after the last \ or separator. For "C:\a\b.txt" (length 10) the last \ is
    ''' at 5, so Mid from 6 for 5 characters gives "b.txt". Without a separator L_cont2 stays 0 and
    ''' the whole string is returned.
    ''' </summary>
    Public Function GF_下位フォルダ_抽出(ByVal L_データセット As String) As String
        Dim L_cont As Integer
        Dim L_cont1 As Integer
        Dim L_cont2 As Integer

        Try

            L_cont1 = Len(L_データセット)
            For L_cont = L_cont1 To 1 Step -1
                If Mid(L_データセット, L_cont, 1) = "\" Or Mid(L_データセット, L_cont, 1) = IO.Path.DirectorySeparatorChar Then
                    L_cont2 = L_cont
                    ' Setting the counter to 0 makes the Step -1 loop end after this pass, so only
                    ' the last separator is used.
                    L_cont = 0

                End If
            Next
            'データ名+拡張子
            GF_下位フォルダ_抽出 = Mid(L_データセット, L_cont2 + 1, L_cont1 - L_cont2)


        Catch ex As Exception
            GF_下位フォルダ_抽出 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_下位フォルダ_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Keeps everything up to and including the last backslash, so "C:\a\b.txt" gives "C:\a\". Only
    ''' \ is searched for, and without one the result is empty.
    ''' </summary>
    Public Function xGF_フォルダ_抽出(ByVal L_データセット As String) As String
        Dim L_cont As Integer
        Dim L_cont1 As Integer
        Dim L_cont2 As Integer

        Try

            L_cont1 = Len(L_データセット)
            For L_cont = L_cont1 To 1 Step -1
                If Mid(L_データセット, L_cont, 1) = "\" Then
                    L_cont2 = L_cont
                    L_cont = 0

                End If
            Next
            xGF_フォルダ_抽出 = Mid(L_データセット, 1, L_cont2)

        Catch ex As Exception
            xGF_フォルダ_抽出 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Gives the same result as GF_下位フォルダ_抽出, but here L_cont2 starts at 1 and holds the start
    ''' position: "C:\a\b.txt" yields "b.txt", and a name without separators is returned whole.
    ''' </summary>
    Public Function GF_データセット_抽出(ByVal L_データセット As String) As String

        Dim L_cont As Integer
        Dim L_cont1 As Integer
        Dim L_cont2 As Integer = 1

        Try


            L_cont1 = Len(L_データセット)
            For L_cont = L_cont1 To 1 Step -1
                If Mid(L_データセット, L_cont, 1) = "\" Or Mid(L_データセット, L_cont, 1) = IO.Path.DirectorySeparatorChar Then
                    L_cont2 = L_cont + 1
                    L_cont = 0
                End If
            Next
            GF_データセット_抽出 = Mid(L_データセット, L_cont2, L_cont1 - L_cont2 + 1)

        Catch ex As Exception
            GF_データセット_抽出 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データセット_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Returns the folder without the trailing separator: "C:\a\b.txt" gives "C:\a" and "C:\b.txt"
    ''' gives "C:". With no separator the result is empty.
    ''' </summary>
    Public Function GF_フォルダ_抽出(ByVal L_データセット As String) As String

        Dim L_cont As Integer
        Dim L_cont1 As Integer
        Dim L_cont2 As Integer

        Try

            L_cont1 = Len(L_データセット)
            For L_cont = L_cont1 To 1 Step -1
                If Mid(L_データセット, L_cont, 1) = "\" Or Mid(L_データセット, L_cont, 1) = IO.Path.DirectorySeparatorChar Then
                    L_cont2 = L_cont - 1
                    L_cont = 0
                End If
            Next
            GF_フォルダ_抽出 = Mid(L_データセット, 1, L_cont2)

        Catch ex As Exception
            GF_フォルダ_抽出 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Drops everything from the last dot onward, so "report.v2.xlsx" gives "report.v2", and a
    ''' string without a dot is returned as is. A dot in a folder name also counts, so "C:\a.b\file"
    ''' gives "C:\a".
    ''' </summary>
    Public Function GF_データ名_抽出(ByVal L_データセット As String) As String

        Dim L_cont As Integer
        Dim L_cont1 As Integer

        Try

            GF_データ名_抽出 = L_データセット
            L_cont1 = Len(L_データセット)
            For L_cont = L_cont1 To 1 Step -1
                If Mid(L_データセット, L_cont, 1) = "." Then
                    GF_データ名_抽出 = Mid(L_データセット, 1, L_cont - 1)
                    L_cont = 0
                End If
            Next

        Catch ex As Exception
            GF_データ名_抽出 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ名_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Function
    ''' <summary>
    ''' Keeps only the characters before the first dot, so "report.v2.xlsx" gives "report"; setting
    ''' the counter to the length ends the loop at that dot.
    ''' </summary>
    Public Function 保存_GF_データ名_抽出(ByVal L_データセット As String) As String

        Dim L_cont As Integer
        Dim L_cont1 As Integer

        Try

            保存_GF_データ名_抽出 = ""
            L_cont1 = Len(L_データセット)
            For L_cont = 1 To L_cont1

                If Mid(L_データセット, L_cont, 1) = "." Then
                    L_cont = L_cont1

                Else
                    保存_GF_データ名_抽出 = 保存_GF_データ名_抽出 & Mid(L_データセット, L_cont, 1)
                End If

            Next

        Catch ex As Exception
            保存_GF_データ名_抽出 = ""
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, "保存_GF_データ名_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Function

    ''' <summary>
    ''' Builds the extension from the end, adding each character to the front until the last dot is
    ''' reached, so "a.b.xlsx" gives "xlsx". Without a dot the whole string is returned, and a
    ''' trailing dot gives an empty string.
    ''' </summary>
    Public Function GF_拡張子_抽出(ByVal L_データセット As String) As String

        Dim L_cont As Integer
        Dim L_cont1 As Integer

        Try

            GF_拡張子_抽出 = ""
            L_cont1 = Len(L_データセット)
            For L_cont = L_cont1 To 1 Step -1
                If Mid(L_データセット, L_cont, 1) = "." Then
                    Exit For
                Else
                    GF_拡張子_抽出 = Mid(L_データセット, L_cont, 1) & GF_拡張子_抽出
                End If
            Next

        Catch ex As Exception
            GF_拡張子_抽出 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_拡張子_抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the file's uppercased extension in the extension table and copies the matching row
    ''' into the shared G_拡張子 values; when nothing matches, each of them is reset to an empty, zero
    ''' or False value.
    ''' </summary>
    Public Sub GS_TP_拡張子_READ(ByVal L_データセット As String)

        Dim L_class拡張子 As clsTP_拡張子
        Dim データセット_大文字 As String
        Dim 拡張子 As String
        Dim L_table As DataTable

        Try

            L_class拡張子 = New clsTP_拡張子(9999999)
            L_table = New DataTable

            データセット_大文字 = UCase(L_データセット)
            拡張子 = GF_拡張子_抽出(データセット_大文字)

            If L_class拡張子.get拡張子検索(L_table, 拡張子) = True Then
                G_拡張子ID = CStr(L_table.Rows(0).Item("拡張子ID"))
                G_拡張子_処理 = L_table.Rows(0).Item("処理")
                G_拡張子 = L_table.Rows(0).Item("拡張子")
                G_拡張子_データ種類ID = CStr(L_table.Rows(0).Item("データ種類ID"))
                G_拡張子_処理可能 = CStr(L_table.Rows(0).Item("処理可能"))
                G_拡張子_office_Ver = L_table.Rows(0).Item("office_Ver")
                G_拡張子_印刷ボタン表示 = CStr(L_table.Rows(0).Item("印刷ボタン表示"))
                ' The data-type name is looked up only for a nonzero ID; with an ID of 0,
                ' G_拡張子_データ種類 keeps the value it already had.
                If G_拡張子_データ種類ID <> 0 Then
                    Call GS_データ種類_ID_Get(G_拡張子_データ種類ID)
                    G_拡張子_データ種類 = G_データ種類_Text
                End If


            Else
                G_拡張子ID = 0
                G_拡張子_処理 = ""
                G_拡張子 = ""
                G_拡張子_データ種類ID = 0
                G_拡張子_処理可能 = False
                G_拡張子_office_Ver = ""
                G_拡張子_印刷ボタン表示 = False
                G_拡張子_データ種類 = ""

            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TP_拡張子_READ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Appends \ and asks Dir for directory entries; a blank name, or Dir returning nothing, gives
    ''' "ERR".
    ''' </summary>
    Public Function GF_フォルダ_チェック(ByVal L_フォルダ As String) As String
        Dim L_Folder1 As String
        Dim L_fol As String

        Try

            If L_フォルダ < " " Then
                GF_フォルダ_チェック = "ERR"
                Exit Function
            End If

            L_Folder1 = L_フォルダ & "\"
            L_fol = Dir(L_Folder1, FileAttribute.Directory)

            If L_fol = "" Then
                GF_フォルダ_チェック = "ERR"
            Else
                GF_フォルダ_チェック = "OK"
            End If


        Catch ex As Exception
            GF_フォルダ_チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Function
    ''' <summary>
    ''' Deletes the file only when the path ends with an uppercase three-letter weekday abbreviation
    ''' such as MON. Any other ending shows a message, and a file that is not there is skipped
    ''' without one.
    ''' </summary>
    Public Sub GS_バックアップファイル_削除(ByVal L_フォルダ As String)

        Dim 曜日 As String

        Try

            If Right(L_フォルダ, 3) = "SUN" Or Right(L_フォルダ, 3) = "MON" Or _
                Right(L_フォルダ, 3) = "TUE" Or Right(L_フォルダ, 3) = "WED" Or _
                 Right(L_フォルダ, 3) = "THU" Or Right(L_フォルダ, 3) = "FRI" Or _
                  Right(L_フォルダ, 3) = "SAT" Then

                '当日ファイル
                曜日 = Dir(L_フォルダ)
                If 曜日 = "" Then
                Else
                    Kill(L_フォルダ)

                End If

            Else
                GS_ERRMSG("GS_バックアップファイル_削除", "(" & L_フォルダ & ")　バックアップファイルの削除が出来ませんでした。")
            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_バックアップファイル_削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes .JPG and .PNG files (in any case) directly inside L_フォルダA\L_フォルダB, skipping . and
    ''' .., subfolders and other files. Dir() with no argument continues the listing begun with the
    ''' folder pattern.
    ''' </summary>
    Public Sub 未使用_GS_フォルダ_削除1(ByVal L_フォルダA As String, ByVal L_フォルダB As String)

        Dim フォルダ1 As String
        Dim WORK_NAME As String

        Try

            フォルダ1 = L_フォルダA & "\" & L_フォルダB & "\"

            WORK_NAME = Dir(フォルダ1, FileAttribute.Directory)

            Do Until WORK_NAME = ""

                If WORK_NAME = "." Then
                ElseIf WORK_NAME = ".." Then
                ElseIf (GetAttr(フォルダ1 & WORK_NAME) And FileAttribute.Directory) = FileAttribute.Directory Then
                ElseIf UCase(Right(WORK_NAME, 4)) = ".JPG" Or UCase(Right(WORK_NAME, 4)) = ".PNG" Then
                    Kill(フォルダ1 & WORK_NAME)
                Else

                End If
                WORK_NAME = Dir()

            Loop

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "未使用_GS_フォルダ_削除1", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Lists the entries of L_フォルダA and removes the subfolder whose name equals L_フォルダB exactly,
    ''' with case counting. RmDir raises if that folder is not empty, which ends in the Catch
    ''' message.
    ''' </summary>
    Public Sub GS_フォルダ_削除2(ByVal L_フォルダA As String, ByVal L_フォルダB As String)
        Dim フォルダ1 As String
        Dim WORK_NAME As String

        Try

            フォルダ1 = L_フォルダA & "\"

            WORK_NAME = Dir(フォルダ1, FileAttribute.Directory)

            Do Until WORK_NAME = ""

                If WORK_NAME = "." Then
                ElseIf WORK_NAME = ".." Then
                ElseIf (GetAttr(フォルダ1 & WORK_NAME) And FileAttribute.Directory) = FileAttribute.Directory Then
                    If WORK_NAME = L_フォルダB Then
                        RmDir(フォルダ1 & WORK_NAME)
                    End If
                Else
                End If

                WORK_NAME = Dir()
            Loop

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_フォルダ_削除2", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Returns 1 when the value is DBNull or an empty string and 0 otherwise; OrElse keeps DBNull
    ''' from being compared with "". With L_属性 "数値" the message asks for 0 to be entered instead.
    ''' </summary>
    Public Function GF_NULL_CHK(ByVal L_項目 As Object, ByVal L_項目名 As String, ByVal L_属性 As String) As Integer

        Try

            If IsDBNull(L_項目) OrElse L_項目 = "" Then
                GF_NULL_CHK = 1
                If L_属性 = "数値" Then
                    Call GS_ERRMSG("GF_NULL_CHK", "入力しないときは" & L_項目名 & "に０を入力してください。")
                Else
                    Call GS_ERRMSG("GF_NULL_CHK", L_項目名 & "は必ず入力してください。")
                End If
            Else
                GF_NULL_CHK = 0
            End If

        Catch ex As Exception
            GF_NULL_CHK = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_NULL_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Works like GF_NULL_CHK, except that a value equal to 0 also counts as missing; it returns 1
    ''' with a message, else 0, and 0 on an exception.
    ''' </summary>
    Public Function GF_ZERO_CHK(ByVal L_項目 As Object, ByVal L_項目名 As String) As Integer


        Try

            If IsDBNull(L_項目) OrElse L_項目 = "" OrElse L_項目 = 0 Then
                GF_ZERO_CHK = 1

                Call GS_ERRMSG("GF_ZERO_CHK", L_項目名 & "は必ず入力してください。")

            Else
                GF_ZERO_CHK = 0
            End If

        Catch ex As Exception
            GF_ZERO_CHK = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_ZERO_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Copies L_DATA2 into the caller's variable, turning DBNull or an empty string into Nothing.
    ''' </summary>
    Public Sub GS_記入_ALPH(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                L_DATA1 = Nothing
            ElseIf True_ = (L_DATA2 = "") Then
                L_DATA1 = Nothing
            Else
                L_DATA1 = L_DATA2
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_ALPH", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Works like GS_記入_ALPH, but only DBNull becomes Nothing; an empty string is copied as is.
    ''' </summary>
    Public Sub GS_記入_OLE(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                L_DATA1 = Nothing
            Else
                L_DATA1 = L_DATA2
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_OLE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Function form of GS_記入_ALPH: DBNull or an empty string gives Nothing.
    ''' </summary>
    Public Function GF_記入_ALPH_FORM(ByVal L_DATA2 As Object) As String

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                GF_記入_ALPH_FORM = Nothing
            ElseIf True_ = (L_DATA2 = "") Then
                GF_記入_ALPH_FORM = Nothing
            Else
                GF_記入_ALPH_FORM = L_DATA2
            End If

        Catch ex As Exception
            GF_記入_ALPH_FORM = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_ALPH_FORM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function


    ''' <summary>
    ''' Returns L_NAME as a default when L_DATA1 is DBNull or empty, otherwise L_DATA1.
    ''' </summary>
    Public Function GF_記入_項目設定(ByVal L_DATA1 As Object, ByVal L_NAME As Object) As String

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA1) Then
                GF_記入_項目設定 = L_NAME
            ElseIf True_ = (L_DATA1 = "") Then
                GF_記入_項目設定 = L_NAME
            Else
                GF_記入_項目設定 = L_DATA1
            End If

        Catch ex As Exception
            GF_記入_項目設定 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_項目設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' When L_DATA1 has a value, the four values are joined with CR LF into four lines, so "A",
    ''' "B", "", "D" gives A, B, an empty line and D. When L_DATA1 is empty or DBNull, L_NAME is
    ''' returned and the other three are ignored.
    ''' </summary>
    Public Function GF_記入_項目設定4(ByVal L_DATA1 As Object, ByVal L_DATA2 As Object, ByVal L_DATA3 As Object, ByVal L_DATA4 As Object, ByVal L_NAME As Object) As String

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA1) Then
                GF_記入_項目設定4 = L_NAME
            ElseIf True_ = (L_DATA1 = "") Then
                GF_記入_項目設定4 = L_NAME
            Else
                GF_記入_項目設定4 = L_DATA1 & Chr(13) & Chr(10) & L_DATA2 & Chr(13) & Chr(10) & L_DATA3 & Chr(13) & Chr(10) & L_DATA4

            End If

        Catch ex As Exception
            GF_記入_項目設定4 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_項目設定4", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function


    ''' <summary>
    ''' Fills the caller's variable with L_NAME only when it is DBNull or empty; any value already
    ''' there is kept.
    ''' </summary>
    Public Sub GS_FORM_記入_項目設定(ByRef L_DATA1 As Object, ByVal L_NAME As String)

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA1) Then
                L_DATA1 = L_NAME
            ElseIf True_ = (L_DATA1 = "") Then
                L_DATA1 = L_NAME
            Else
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_FORM_記入_項目設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' An empty or DBNull font name falls back to ＭＳ Ｐゴシック.
    ''' </summary>
    Public Function GF_FONT_記入_項目設定(ByVal L_DATA1 As Object) As String

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA1) Then
                GF_FONT_記入_項目設定 = "ＭＳ Ｐゴシック"
            ElseIf True_ = (L_DATA1 = "") Then
                GF_FONT_記入_項目設定 = "ＭＳ Ｐゴシック"
            Else
                GF_FONT_記入_項目設定 = L_DATA1
            End If

        Catch ex As Exception
            GF_FONT_記入_項目設定 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_FONT_記入_項目設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Returns its argument unchanged.
    ''' </summary>
    Public Function GF_記入_ALPH_FORM_TO(ByVal L_DATA2 As Object) As Object

        Try

            GF_記入_ALPH_FORM_TO = L_DATA2

        Catch ex As Exception
            GF_記入_ALPH_FORM_TO = Nothing
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_ALPH_FORM_TO", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' DBNull becomes an empty string; anything else is copied.
    ''' </summary>
    Public Sub GS_記入_NULLから変換(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                L_DATA1 = ""
            Else
                L_DATA1 = L_DATA2
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_NULLから変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' L_DATA2 is a String, so the DBNull test does not match; Nothing and "" compare as equal in
    ''' VB, so both give Nothing.
    ''' </summary>
    Public Sub GS_記入_ALPH_FORM_TO(ByRef L_DATA1 As Object, ByVal L_DATA2 As String)

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                L_DATA1 = Nothing
            ElseIf True_ = (L_DATA2 = "") Then
                L_DATA1 = Nothing
            Else
                L_DATA1 = L_DATA2
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_ALPH_FORM_TO", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Uses the same rules as GF_記入_ALPH_FORM but returns an Object.
    ''' </summary>
    Public Function GF_記入_ALPH_FORM_FROM(ByVal L_DATA2 As Object) As Object

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                GF_記入_ALPH_FORM_FROM = Nothing
            ElseIf True_ = (L_DATA2 = "") Then
                GF_記入_ALPH_FORM_FROM = Nothing
            Else
                GF_記入_ALPH_FORM_FROM = L_DATA2
            End If

        Catch ex As Exception
            GF_記入_ALPH_FORM_FROM = Nothing
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_ALPH_FORM_FROM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' DBNull becomes 0; other values are copied as they are.
    ''' </summary>
    Public Sub GS_記入_NUM(ByRef L_DATA1 As Object, ByVal L_DATA2 As Object)

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                L_DATA1 = 0
            Else
                L_DATA1 = L_DATA2
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_記入_NUM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' DBNull gives 0; other values are converted to Long on return, with halves rounded to the
    ''' nearest even number, so 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    Public Function GF_記入_NUM_LONG_FORM(ByVal L_DATA2 As Object) As Long

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                GF_記入_NUM_LONG_FORM = 0
            Else
                GF_記入_NUM_LONG_FORM = L_DATA2
            End If

        Catch ex As Exception
            GF_記入_NUM_LONG_FORM = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_NUM_LONG_FORM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' DBNull gives 0; other values are converted to Double.
    ''' </summary>
    Public Function GF_記入_NUM_Double_FORM(ByVal L_DATA2 As Object) As Double

        Try

            Const True_ = True
            If True_ = IsDBNull(L_DATA2) Then
                GF_記入_NUM_Double_FORM = 0
            Else
                GF_記入_NUM_Double_FORM = L_DATA2
            End If

        Catch ex As Exception
            GF_記入_NUM_Double_FORM = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_記入_NUM_Double_FORM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Pads a number with leading zeros to L_桁数, so (7, 3) gives "007", while (1234, 3) is already
    ''' longer than the width and is returned unchanged.
    ''' </summary>
    Public Function GF_数字_String変換(ByVal L_数字 As Long, ByVal L_桁数 As Integer) As String


        Try

            Dim L_ZERO As String
            Dim L_DATA As String
            Dim L_cont As Integer

            L_ZERO = "00000000000000000000"

            L_DATA = L_数字

            L_cont = Len(L_DATA)
            If L_桁数 > L_cont Then

                ' Left returns the whole zero string when asked for more than its 20 characters,
                ' so at most 20 zeros are added.
                L_DATA = Left(L_ZERO, L_桁数 - L_cont) & L_DATA

            End If

            GF_数字_String変換 = L_DATA

        Catch ex As Exception
            GF_数字_String変換 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_数字_String変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Pads text on the right with spaces to L_桁数, so ("AB", 5) gives "AB" followed by three
    ''' spaces. If the text is longer than L_桁数, Left gets a negative length and raises, and the
    ''' Catch returns an empty string.
    ''' </summary>
    Public Function GF_文字_変換(ByVal L_文字 As String, ByVal L_桁数 As Integer) As String

        Dim SPACE As String
        Dim cont As Integer

        Try

            SPACE = "                                                                                                    "
            GF_文字_変換 = L_文字
            cont = Len(GF_文字_変換)
            GF_文字_変換 = GF_文字_変換 & Left(SPACE, L_桁数 - cont)

        Catch ex As Exception
            GF_文字_変換 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_文字_変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Works like GF_文字_変換 but pads on the right with zeros, so ("12", 5) gives "12000".
    ''' </summary>
    Public Function GF_文字_変換_ZERO(ByVal L_文字 As String, ByVal L_桁数 As Integer) As String

        Dim ZERO As String
        Dim cont As Integer


        Try

            ZERO = "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
            GF_文字_変換_ZERO = L_文字
            cont = Len(GF_文字_変換_ZERO)
            GF_文字_変換_ZERO = GF_文字_変換_ZERO & Left(ZERO, L_桁数 - cont)

        Catch ex As Exception
            GF_文字_変換_ZERO = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_文字_変換_ZERO", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Rounds half away from zero at N decimal places by scaling the value and reading it as a
    ''' string. With x = 1.25 and N = 1 the scaled value is 12.5, and the integer part 12 plus 1 for
    ''' the digit 5 gives 13, so 1.3; -1.25 gives -1.3.
    ''' </summary>
    Public Function GF_四捨五入(ByVal x As Double, ByVal N As Long) As Double

        Dim str小数 As String
        Dim long整数 As Long
        Dim cont As Long
        Dim dbl整数 As Double
        Dim str整数 As String


        Try

            x = x * 10 ^ N
            ' Str always uses a period as the decimal point and puts a space before positive
            ' numbers, so the loop collects the sign or space and the integer digits, then stops
            ' at the point.
            str小数 = Str(x)
            str整数 = ""
            For cont = 1 To Len(str小数)
                If Mid(str小数, cont, 1) = "." Then
                    ' Only the first digit after the point decides the rounding; later digits are
                    ' ignored.
                    long整数 = Val(Mid(str小数, cont + 1, 1))
                    Exit For
                Else
                    str整数 = str整数 & Mid(str小数, cont, 1)
                End If
            Next

            dbl整数 = Val(str整数)

            If long整数 >= 5 Then
                ' Math.Sign moves the value away from zero, so -12 becomes -13 for a negative
                ' input.
                dbl整数 = dbl整数 + Math.Sign(x)
            End If
            GF_四捨五入 = dbl整数 / 10 ^ N


        Catch ex As Exception
            GF_四捨五入 = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_四捨五入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Truncates toward zero at N decimals by dropping everything after the point: 1.25 with N = 1
    ''' scales to 12.5, the integer part is 12, and the result is 1.2; -1.25 gives -1.2.
    ''' </summary>
    Public Function GF_切り捨て(ByVal x As Double, ByVal N As Long) As Double

        Dim str小数 As String
        Dim long整数 As Long
        Dim cont As Long
        Dim dbl整数 As Double
        Dim str整数 As String


        Try

            x = x * 10 ^ N
            str小数 = Str(x)
            str整数 = ""
            For cont = 1 To Len(str小数)
                If Mid(str小数, cont, 1) = "." Then
                    long整数 = Val(Mid(str小数, cont + 1, 1))
                    Exit For
                Else
                    str整数 = str整数 & Mid(str小数, cont, 1)
                End If
            Next

            dbl整数 = Val(str整数)

            GF_切り捨て = dbl整数 / 10 ^ N


        Catch ex As Exception
            GF_切り捨て = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_切り捨て", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Function
    ''' <summary>
    ''' Rounds away from zero at N decimals when any digit after the point is nonzero. With 1.5 and
    ''' N = 0 the fraction 5 is nonzero, giving 2, while an exact 2.0 stays 2.
    ''' </summary>
    Public Function GF_切り上げ(ByVal x As Double, ByVal N As Long) As Double

        Dim str小数 As String
        Dim long整数 As Long
        Dim cont As Long
        Dim dbl整数 As Double
        Dim str整数 As String


        Try

            x = x * 10 ^ N
            str小数 = Str(x)
            str整数 = ""
            For cont = 1 To Len(str小数)
                If Mid(str小数, cont, 1) = "." Then
                    ' All digits after the point are read as one number, so for 12.05 the leading
                    ' zero is dropped and the value 5 still counts as nonzero.
                    long整数 = Val(Mid(str小数, cont + 1))
                    Exit For
                Else
                    str整数 = str整数 & Mid(str小数, cont, 1)
                End If
            Next

            dbl整数 = Val(str整数)

            If long整数 > 0 Then
                dbl整数 = dbl整数 + Math.Sign(x)
            End If
            GF_切り上げ = dbl整数 / 10 ^ N


        Catch ex As Exception
            GF_切り上げ = 0
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_切り上げ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Returns "なし" when the text is empty or exactly one of the listed all-space strings, and "あり"
    ''' otherwise; a tab, a longer run of spaces or text with spaces around it gives "あり".
    ''' </summary>
    Public Function GF_入力_CHK(ByVal L_DATA As String) As String


        Try

            GF_入力_CHK = "なし"
            Const True_ = True
            If True_ = IsDBNull(L_DATA) Then

            ElseIf True_ = (L_DATA = "") Then
            ElseIf True_ = (L_DATA = " ") Then
            ElseIf True_ = (L_DATA = "  ") Then
            ElseIf True_ = (L_DATA = "   ") Then
            ElseIf True_ = (L_DATA = "    ") Then
            ElseIf True_ = (L_DATA = "     ") Then
            ElseIf True_ = (L_DATA = "      ") Then
            ElseIf True_ = (L_DATA = "       ") Then
            ElseIf True_ = (L_DATA = "        ") Then
            ElseIf True_ = (L_DATA = "         ") Then
            ElseIf True_ = (L_DATA = "          ") Then
            ElseIf True_ = (L_DATA = "           ") Then
            ElseIf True_ = (L_DATA = "            ") Then
            ElseIf True_ = (L_DATA = "             ") Then
            ElseIf True_ = (L_DATA = "              ") Then
            ElseIf True_ = (L_DATA = " ") Then
            ElseIf True_ = (L_DATA = "  ") Then
            ElseIf True_ = (L_DATA = "   ") Then
            ElseIf True_ = (L_DATA = "    ") Then
            ElseIf True_ = (L_DATA = "     ") Then
            ElseIf True_ = (L_DATA = "      ") Then
            ElseIf True_ = (L_DATA = "       ") Then
            ElseIf True_ = (L_DATA = "        ") Then
            ElseIf True_ = (L_DATA = "         ") Then
            ElseIf True_ = (L_DATA = "          ") Then
            Else
                GF_入力_CHK = "あり"

            End If

        Catch ex As Exception
            GF_入力_CHK = "なし"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_入力_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Runs the same check on an Object, where DBNull also gives "なし"; other values are compared
    ''' late-bound with the listed strings.
    ''' </summary>
    Public Function GF_入力_CHK_object(ByVal L_DATA As Object) As String


        Try

            GF_入力_CHK_object = "なし"
            Const True_ = True
            If True_ = IsDBNull(L_DATA) Then

            ElseIf True_ = (L_DATA = "") Then
            ElseIf True_ = (L_DATA = " ") Then
            ElseIf True_ = (L_DATA = "  ") Then
            ElseIf True_ = (L_DATA = "   ") Then
            ElseIf True_ = (L_DATA = "    ") Then
            ElseIf True_ = (L_DATA = "     ") Then
            ElseIf True_ = (L_DATA = "      ") Then
            ElseIf True_ = (L_DATA = "       ") Then
            ElseIf True_ = (L_DATA = "        ") Then
            ElseIf True_ = (L_DATA = "         ") Then
            ElseIf True_ = (L_DATA = "          ") Then
            ElseIf True_ = (L_DATA = "           ") Then
            ElseIf True_ = (L_DATA = "            ") Then
            ElseIf True_ = (L_DATA = "             ") Then
            ElseIf True_ = (L_DATA = "              ") Then
            ElseIf True_ = (L_DATA = " ") Then
            ElseIf True_ = (L_DATA = "  ") Then
            ElseIf True_ = (L_DATA = "   ") Then
            ElseIf True_ = (L_DATA = "    ") Then
            ElseIf True_ = (L_DATA = "     ") Then
            ElseIf True_ = (L_DATA = "      ") Then
            ElseIf True_ = (L_DATA = "       ") Then
            ElseIf True_ = (L_DATA = "        ") Then
            ElseIf True_ = (L_DATA = "         ") Then
            ElseIf True_ = (L_DATA = "          ") Then
            Else
                GF_入力_CHK_object = "あり"

            End If

        Catch ex As Exception
            GF_入力_CHK_object = "なし"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_入力_CHK_object", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' For a field that becomes required once L_基本項目 is filled: DBNull or an empty value gives
    ''' "ERR" with a message naming both fields, and anything else gives "OK".
    ''' </summary>
    Public Function GF_必須_CHK_ALPH(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String


        Try

            GF_必須_CHK_ALPH = "ERR"
            Const True_ = True
            If True_ = IsDBNull(L_DATA) Then
            ElseIf True_ = (L_DATA = "") Then
            Else
                GF_必須_CHK_ALPH = "OK"
            End If

            If GF_必須_CHK_ALPH = "ERR" Then
                GS_ERRMSG("GF_必須_CHK_ALPH", L_項目 & "が入力されていません。" & L_基本項目 & "が入力されている時は必ず入力して下さい。")
            End If

        Catch ex As Exception
            GF_必須_CHK_ALPH = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_必須_CHK_ALPH", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Applies the reverse rule: a value that is present gives "ERR", because this field must stay
    ''' empty while L_基本項目 is empty.
    ''' </summary>
    Public Function GF_NULL_CHK_ALPH(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String


        Try

            GF_NULL_CHK_ALPH = "OK"
            Const True_ = True
            If True_ = IsDBNull(L_DATA) Then
            ElseIf True_ = (L_DATA = "") Then
            Else
                GF_NULL_CHK_ALPH = "ERR"
            End If

            If GF_NULL_CHK_ALPH = "ERR" Then
                GS_ERRMSG("GF_NULL_CHK_ALPH", L_項目 & "が入力されています。" & L_基本項目 & "が入力されていない時は入力欄を空にして下さい。")
            End If

        Catch ex As Exception
            GF_NULL_CHK_ALPH = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_NULL_CHK_ALPH", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Numeric form of GF_必須_CHK_ALPH, where 0 also counts as not entered.
    ''' </summary>
    Public Function GF_必須_CHK_NUM(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String


        Try

            GF_必須_CHK_NUM = "ERR"
            Const True_ = True
            If True_ = IsDBNull(L_DATA) Then
            ElseIf True_ = (L_DATA = "") Then
            ElseIf True_ = (L_DATA = 0) Then
            Else
                GF_必須_CHK_NUM = "OK"
            End If

            If GF_必須_CHK_NUM = "ERR" Then
                GS_ERRMSG("GF_必須_CHK_NUM", L_項目 & "が入力されていません。" & L_基本項目 & "が入力されている時は必ず入力して下さい。")
            End If

        Catch ex As Exception
            GF_必須_CHK_NUM = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_必須_CHK_NUM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Numeric form of GF_NULL_CHK_ALPH: DBNull, empty or 0 passes, and any other value gives
    ''' "ERR".
    ''' </summary>
    Public Function GF_NULL_CHK_NUM(ByVal L_基本項目 As String, ByVal L_項目 As String, ByVal L_DATA As Object) As String


        Try

            GF_NULL_CHK_NUM = "OK"
            Const True_ = True
            If True_ = IsDBNull(L_DATA) Then
            ElseIf True_ = (L_DATA = "") Then
            ElseIf True_ = (L_DATA = 0) Then
            Else
                GF_NULL_CHK_NUM = "ERR"
            End If

            If GF_NULL_CHK_NUM = "ERR" Then
                GS_ERRMSG("GF_NULL_CHK_NUM", L_項目 & "が入力されています。" & L_基本項目 & "が入力されていない時は入力欄を空にして下さい。")
            End If

        Catch ex As Exception
            GF_NULL_CHK_NUM = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_NULL_CHK_NUM", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Beeps and shows L_MSG with L_RTN as the title; the checks in this module pass their own
    ''' routine name or a short label as that title.
    ''' </summary>
    Public Sub GS_ERRMSG(ByVal L_RTN As String, ByVal L_MSG As String)
        Try
            Beep()
            MessageBox.Show(L_MSG, L_RTN, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ERRMSG", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Works like GS_ERRMSG, but L_Form owns the box, so it stays in front of that form.
    ''' </summary>
    Public Sub GS_ERRMSG_Form(ByVal L_Form As Form, ByVal L_RTN As String, ByVal L_MSG As String)
        Try
            Beep()
            MessageBox.Show(L_Form, L_MSG, L_RTN, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ERRMSG", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Shows L_MSG under the fixed title メッセージ, without a beep.
    ''' </summary>
    Public Sub GS_MSG(ByVal L_MSG As String)
        Try
            MessageBox.Show(L_MSG, "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_MSG", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Formats a date as year, month, day, hour (0 to 23), minute and second with no separators.
    ''' Every part except the year is padded to two digits, so a four-digit year gives 14
    ''' characters.
    ''' </summary>
    Public Function GF_日付_変換(ByVal L_DATE As Date) As String

        Dim 年 As Integer
        Dim 月 As Integer
        Dim 月_C As String
        Dim 日 As Integer
        Dim 日_C As String
        Dim 時 As Integer
        Dim 時_C As String
        Dim 分 As Integer
        Dim 分_C As String
        Dim 秒 As Integer
        Dim 秒_C As String
        Dim 年_C As String

        Try


            年 = Year(L_DATE)
            月 = Month(L_DATE)
            日 = DateAndTime.Day(L_DATE)
            時 = Hour(L_DATE)
            分 = Minute(L_DATE)
            秒 = Second(L_DATE)
            年_C = 年
            月_C = GF_数字_String変換(月, 2)
            日_C = GF_数字_String変換(日, 2)
            時_C = GF_数字_String変換(時, 2)
            分_C = GF_数字_String変換(分, 2)
            秒_C = GF_数字_String変換(秒, 2)
            GF_日付_変換 = 年_C & 月_C & 日_C & 時_C & 分_C & 秒_C

        Catch ex As Exception
            GF_日付_変換 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_日付_変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Formats the date part only, giving 8 characters for a four-digit year.
    ''' </summary>
    Public Function GF_年月日_変換(ByVal L_DATE As Date) As String

        Dim 年 As Integer
        Dim 月 As Integer
        Dim 月_C As String
        Dim 日 As Integer
        Dim 日_C As String
        Dim 年_C As String

        Try

            年 = Year(L_DATE)
            月 = Month(L_DATE)
            日 = DateAndTime.Day(L_DATE)
            年_C = 年
            月_C = GF_数字_String変換(月, 2)
            日_C = GF_数字_String変換(日, 2)
            GF_年月日_変換 = 年_C & 月_C & 日_C

        Catch ex As Exception
            GF_年月日_変換 = ""
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_年月日_変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Function
    ''' <summary>
    ''' Works like GF_Object_数字項目_チェック but for codes, returning True on error. Empty input becomes 0
    ''' and passes, while non-numeric text, a value above 2000000000, or more decimal places than
    ''' L_小数点桁数 is rejected.
    ''' </summary>
    Public Function GF_Object_数字項目コード_チェック(ByVal L_種類 As String, _
                                                      ByVal L_数字項目 As Object, _
                                                      ByVal L_項目名 As String, _
                                                      ByVal L_小数点桁数 As Integer) As Boolean

        Dim L_start As Integer
        Dim L_end As Integer
        Dim L_cont As Integer
        Dim L_cont1 As Integer
        Dim L_cont2 As Integer

        Try
            GF_Object_数字項目コード_チェック = False

            If L_種類 = "DataGridView" Then
                L_数字項目.Style.BackColor = Color.White
            Else
                L_数字項目.BackColor = Color.White
            End If

            'Nullチェック
            If L_数字項目.Text = "" Then
                L_数字項目.Text = 0
                Exit Function
            End If
            'IsNumericチェック
            If IsNumeric(L_数字項目.Text) Then
            Else
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If
                GS_ERRMSG("GF_Object_数字項目コード_チェック", L_項目名 & "は数字を入力して下さい。")
                GF_Object_数字項目コード_チェック = True
                Exit Function

            End If
            'コードチェック
            If L_数字項目.Text > 2000000000 Then
                ' The text is compared with the limit as a number, so "2000000001" fails here
                ' while negative values pass this test.
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If
                GS_ERRMSG("GF_Object_数字項目コード_チェック", L_項目名 & "は2000000000以下で入力して下さい。")
                GF_Object_数字項目コード_チェック = True
                Exit Function
            End If
            'INPUTチェック
            L_start = 0
            L_end = 1
            L_cont1 = Len(L_数字項目.Text)
            '小数点チェック
            For L_cont = L_end To L_cont1

                If Mid(L_数字項目.Text, L_cont, 1) = "." Then
                    L_start = L_cont
                    Exit For

                End If
            Next

            If L_start = 0 Then
                Exit Function
            End If

            L_cont = L_start - 1
            L_cont2 = Len(L_数字項目.Text) - L_start
            If L_cont2 > L_小数点桁数 Then
                If L_種類 = "DataGridView" Then
                    L_数字項目.Style.BackColor = Color.Orange
                Else
                    L_数字項目.BackColor = Color.Orange
                End If
                GS_ERRMSG("GF_Object_数字項目コード_チェック", L_項目名 & "は小数点" & L_小数点桁数 + 1 & "桁以下が入力されています。")
                GF_Object_数字項目コード_チェック = True
                Exit Function
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_Object_数字項目コード_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Returns "ERR" if the location contains a double quote, apostrophe, ’, # or full-width ＃, and
    ''' "OK" otherwise; an empty string is "OK". The loop does not stop early, but an "ERR" is never
    ''' reset.
    ''' </summary>
    Public Function GF_保管場所チェック(ByVal L_保管場所 As String) As String
        Dim L_cont As Integer
        Try

            GF_保管場所チェック = "OK"

            For L_cont = 1 To Len(L_保管場所)

                Select Case Mid(L_保管場所, L_cont, 1)
                    Case """"
                        GF_保管場所チェック = "ERR"
                    Case "'"
                        GF_保管場所チェック = "ERR"
                    Case "’"
                        GF_保管場所チェック = "ERR"
                    Case "#"
                        GF_保管場所チェック = "ERR"
                    Case "＃"
                        GF_保管場所チェック = "ERR"
                    Case Else

                End Select
            Next

        Catch ex As Exception
            GF_保管場所チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_保管場所チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

#End Region
End Module
