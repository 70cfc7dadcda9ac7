Imports System.Runtime.InteropServices
Imports System.IO

Public Module MD_API

    ''' <summary>
    ''' Set only when API_GetFileName ends with "OK"; an "ERR" or failed call leaves the previous
    ''' value in place.
    ''' </summary>
    Public G_API_ファイル As String


    '64bit兼用のため、ハンドルとポインタはIntPtr
    Declare Function GetSaveFileName Lib "comdlg32.dll" Alias "GetSaveFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Boolean
    Declare Function GetOpenFileName Lib "comdlg32.dll" Alias "GetOpenFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Boolean
    ''' <summary>
    ''' Passed to comdlg32, so field order and types decide the memory layout the dialog reads;
    ''' moving or removing a field shifts every later one.
    ''' </summary>
    Public Structure OPENFILENAME
        Public lStructSize As Integer   ' SIZE OF STRUCT
        Public hwndOwner As IntPtr      ' HANDLE TO OWNER WINDOW
        Public hInstance As IntPtr      ' HANDLE TO APPLICATION INSTANCE
        Public lpstrFilter As String    ' FILE FILTER STRING
        Public lpstrCustomFilter As IntPtr ' PTR TO CUSTOM FILTER
        Public nMaxCustrFilter As Integer ' MAX SIZE OF CUSTOM FILTER
        Public nFilterIndex As Integer  ' PREFERRED FILTER
        Public lpstrFile As String      ' FILENAME STRING
        Public nMaxFile As Integer      ' MAX SIZE OF FILENAME STRING
        Public lpstrFileTitle As String ' FILE TITLE STRING
        Public nMaxFileTitle As Integer ' MAXIMUM TITLE LENGTH
        Public lpstrInitialDir As String ' INIT DIRECTORY
        Public lpstrTitle As String     ' DIALOG TITLE
        Public Flags As Integer         ' DIALOG FLAGS FOR INIT
        Public nFileOffset As Short    ' OFFSET TO FILE PORTION OF PATH
        Public nFileExtension As Short ' OFFSET TO EXTENSION FILENAME
        Public lpstrDefExt As String    ' DEFAULT EXTENSION IF NOT SPECIFIED BY USER
        Public lCustrData As IntPtr     ' DATA PASSED TO CUSTOM HOOK
        Public lpfnHook As IntPtr       ' PTR TO ENABLE TEMPLATE CUSTOMIZE HOOK
        Public lpTemplateName As IntPtr ' MAPPING INDICATOR FOR DIALOGS
    End Structure


    Private Const ALLFILES = "すべてのﾌｧｲﾙ"
    ''' <summary>
    ''' These follow the OFN_ flag values of the Windows common dialogs; of them, only
    ''' OFN_HIDEREADONLY is set in this module.
    ''' </summary>
    Private Const OFN_ALLOWMULTISELECT = &H200
    Private Const OFN_CREATEPROMPT = &H2000
    Private Const OFN_EXPLORER = &H80000
    Private Const OFN_FILEMUSTEXIST = &H1000
    Private Const OFN_HIDEREADONLY = &H4
    Private Const OFN_NOCHANGEDIR = &H8
    Private Const OFN_NODEREFERENCELINKS = &H100000
    Private Const OFN_NONETWORKBUTTON = &H20000
    Private Const OFN_NOREADONLYRETURN = &H8000
    Private Const OFN_NOVALIDATE = &H100
    Private Const OFN_OVERWRITEPROMPT = &H2
    Private Const OFN_PATHMUSTEXIST = &H800
    Private Const OFN_READONLY = &H1
    Private Const OFN_SHOWHELP = &H10


    ''' <summary>
    ''' Starts L_外部プログラム with one argument. With L_種類 "フォルダ" the argument is the folder part of
    ''' L_データ from GF_フォルダ_抽出; otherwise L_データ is passed as given. Empty data starts the program
    ''' with no argument.
    ''' </summary>
    Public Sub GS_Process_処理(L_外部プログラム As String, L_データ As String, L_種類 As String)
        Try
            Dim L_PATH As String
            Dim L_フォルダ As String
            Dim taskID As Long

            If IsDBNull(L_データ) = True Or L_データ = "" Then
                L_フォルダ = ""
            Else
                If L_種類 = "フォルダ" Then
                    L_PATH = L_データ
                    L_フォルダ = GF_フォルダ_抽出(L_PATH)
                Else
                    L_フォルダ = L_データ
                End If
            End If

            ' The argument is appended after one space without quotes, so a path containing spaces
            ' must already be quoted by the caller to arrive as one argument.
            taskID = Shell(L_外部プログラム + " " + L_フォルダ, AppWinStyle.NormalFocus)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_Process_処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" and stores the chosen path in G_API_ファイル, "ERR" when nothing was picked, and ""
    ''' if an exception was caught.
    ''' </summary>
    Public Function API_GetFileName(L_DATA) As String
        Try
            Dim [of] As OPENFILENAME
            Dim MyString As String
            Dim lngCounter As Integer
            Dim intRetVal As Integer
            Dim lngLength As Integer
            Dim strCheckFileName As String


            [of].lpstrTitle = "ファイルを指定してください"
            ' Names and patterns alternate; these 14 items are an even count, so no extra "*.*" is
            ' added.
            [of].lpstrFilter = MSA_CreateFilterString("全てのファイル", "*.*", "ｱｸｾｽ(*.mdb)", "*.mdb;*mde", _
            "ﾜｰﾄﾞ(*.doc)", "*.doc;*doc", "ｴｸｾﾙ(*.xls)", "*.xls;*xls", "ｱｸﾛﾊﾞｯﾄ(*.pdf)", _
            "*.pdf;*pdf", "テキスト(*.txt)", "*.txt", "プログラム(*.exe)", "*.exe")

            intRetVal = 0   'ルーチンNO 未設定 0 
            '****取得した項目が DBNULL の場合***********************************************************
            If IsDBNull(L_DATA) = True Or L_DATA = "" Then


            Else

                strCheckFileName = L_DATA
                ' A non-empty L_DATA puts its folder part in the dialog title.
                [of].lpstrTitle = GF_フォルダ_抽出(strCheckFileName)

            End If

            ' SAVEDIALOG COMPATIBLE EXPLORER STYLE:
            [of].Flags = OFN_HIDEREADONLY
            [of].lpstrFile = New String(Chr(0), 260)
            [of].nMaxFile = Len([of].lpstrFile)

            ' intRetVal is 0 at this point, so the open dialog is shown; 3 to 5 would route to the
            ' save dialog.
            Select Case intRetVal
                Case 3, 4, 5
                    ' save or save as
                    MSA_GetSaveFileName([of])
                Case Else
                    ' open
                    MSA_GetOpenFileName([of])
            End Select

            ' PARSE OUT AND DISPLAY RESULTS BASED ON RETURN VALUE:
            Select Case intRetVal
                Case 2, 5
                    ' 単一ファイルが選択されました。
                    MyString = Trim([of].lpstrFileTitle)
                Case 1, 4  ' 複数ファイルが選択された。
                    lngLength = Len(Trim(Left([of].lpstrFile, InStr([of].lpstrFile, Chr(0)) - 1)))
                    ' Stops at the first position with no backslash at or after it, leaving the
                    ' text up to the last backslash. For "C:\a\b.txt", backslashes sit at 3 and 5,
                    ' the loop exits at 6 and Left(…, 5) gives "C:\a\".
                    For lngCounter = 1 To lngLength
                        If InStr(lngCounter, Trim(Left([of].lpstrFile, InStr([of].lpstrFile, Chr(0)) - 1)), "\") = 0 Then Exit For
                    Next lngCounter
                    MyString = Left(Trim(Left([of].lpstrFile, InStr([of].lpstrFile, Chr(0)) - 1)), lngCounter - 1)

                Case Else
                    MD_基本.GS_MSG("ReturnType " & intRetVal)
                    MyString = Trim(Left([of].lpstrFile, InStr([of].lpstrFile, Chr(0)) - 1))
                    MD_基本.GS_MSG(Trim(Left([of].lpstrFile, InStr([of].lpstrFile, Chr(0)) - 1)))
            End Select
            ' An empty result never overwrites G_API_ファイル.
            If IsDBNull(MyString) = True Or MyString = "" Then
                MyString = "ERR"
            Else
                G_API_ファイル = MyString
                MyString = "OK"
            End If
            API_GetFileName = MyString
        Catch ex As Exception
            API_GetFileName = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "API_GetFileName", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Each argument is followed by Chr(0) and the list ends with a second Chr(0). ("Text",
    ''' "*.txt") gives "Text", Chr(0), "*.txt", Chr(0), Chr(0). No arguments gives "".
    ''' </summary>
    Public Function MSA_CreateFilterString(ParamArray varFilt()) As String
        'create a valid Open File Dialog filter string
        Try
            Dim strTemp As String
            Dim lngCounter As Integer
            Dim lngHigh As Integer

            strTemp = ""

            lngHigh = UBound(varFilt)

            If lngHigh <> -1 Then 'there should be at least 2 members
                For lngCounter = 0 To lngHigh
                    strTemp = strTemp & varFilt(lngCounter) & Chr(0)
                Next lngCounter

                'check that we've got an even number of items in the array
                If lngHigh Mod 2 = 0 Then
                    strTemp = strTemp & "*.*" & Chr(0) ' allow for odd elemnts
                End If

                strTemp = strTemp & Chr(0) 'both char 0 to end!
                MSA_CreateFilterString = strTemp

            Else
                MSA_CreateFilterString = "" 'no members so return an empty string
            End If

        Catch ex As Exception
            MSA_CreateFilterString = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "MSA_CreateFilterString", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try


    End Function

    ''' <summary>
    ''' Example: "A|*.a|B" gives "A", "*.a", "B" and an added "*.*", each followed by Chr(0), plus a
    ''' final Chr(0). Empty pieces from "||" or a trailing "|" are dropped.
    ''' </summary>
    Public Function MSA_ConvertFilterString(ByVal strFilterIn As String) As String

        'input unrfiendly VB filter list with pipe delimiters and no double trailing
        'pipe; returns list with double trailing pipe and NULL (Chr(0)) seperators
        'suitable for using as Open file Dialog filter

        Try
            Dim strTempIn As String            'Temp String
            Dim lngCount As Integer
            Dim intStart As Integer
            Dim intPipePos As Integer
            Dim intLength As Integer

            strTempIn = ""         'line copy
            lngCount = 0           'serial of items
            intPipePos = 1         'position of pipe char
            intStart = 1           'start of next data
            ' Ends once InStr finds no further pipe and returns 0; in that case neither branch
            ' runs.
            While intPipePos <> 0 'old fagion way loop for testing NULL anyway
                intPipePos = InStr(intStart, strFilterIn, "|")
                If intPipePos > intStart Then        'that pipe char we found is a delimitter
                    strTempIn = strTempIn & Mid(strFilterIn, intStart, intPipePos - intStart) & Chr(0)
                    lngCount = lngCount + 1          'count the items we converted
                    intStart = intPipePos + 1        'move the start to the next item
                ElseIf intPipePos = intStart Then
                    intStart = intPipePos + 1
                End If
            End While
            intLength = Len(strFilterIn)
            If intLength >= intStart Then
                strTempIn = strTempIn & Mid(strFilterIn, intStart, intLength - intStart + 1) & Chr(0) ' last one
                lngCount = lngCount + 1
            End If
            If lngCount Mod 2 = 1 Then
                strTempIn = strTempIn & "*.*" & Chr(0)
            End If
            ' Empty input stays "" instead of a lone Chr(0).
            If strTempIn <> "" Then
                strTempIn = strTempIn & Chr(0)
            End If
            MSA_ConvertFilterString = strTempIn
        Catch ex As Exception
            MSA_ConvertFilterString = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "MSA_ConvertFilterString", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try
    End Function
    Private Function MSA_GetSaveFileName(ByRef [of] As OPENFILENAME) As Integer

        Try
            [of].Flags = [of].Flags Or OFN_HIDEREADONLY
            [of].lStructSize = Marshal.SizeOf([of])

            ' The Boolean result becomes an Integer, so True arrives as -1, not 1; callers compare
            ' against 0.
            MSA_GetSaveFileName = GetSaveFileName([of])
        Catch ex As Exception
            MSA_GetSaveFileName = CInt(0)
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "MSA_GetSaveFileName", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Returns the text before the first Chr(0) in lpstrFile when the dialog is confirmed,
    ''' otherwise "".
    ''' </summary>
    Public Function MSA_SimpleGetSaveFileName() As String

        'does a simple Save File dialog
        Dim strReturnFileName As String 'the file name
        Dim [of] As OPENFILENAME          'vb implementation of windows structure
        Dim intReturn As Integer
        Try
            strReturnFileName = ""
            [of].lpstrFile = New String(Chr(0), 260)
            [of].nMaxFile = Len([of].lpstrFile)
            intReturn = MSA_GetSaveFileName([of])
            If intReturn <> 0 Then
                strReturnFileName = Left([of].lpstrFile, InStr([of].lpstrFile, Chr(0)) - 1)
            End If

            MSA_SimpleGetSaveFileName = strReturnFileName

        Catch ex As Exception
            MSA_SimpleGetSaveFileName = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "MSA_SimpleGetSaveFileName", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try
    End Function
    Private Function MSA_GetOpenFileName(ByRef [of] As OPENFILENAME) As Integer
        Try
            [of].lStructSize = Marshal.SizeOf([of])
            MSA_GetOpenFileName = GetOpenFileName([of])
        Catch ex As Exception
            MSA_GetOpenFileName = CInt(0)
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "MSA_GetOpenFileName", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Returns the text before the first Chr(0) in lpstrFile when the dialog is confirmed,
    ''' otherwise "".
    ''' </summary>
    Public Function MSA_SimpleGetOpenFileName() As String
        'does a simple Open File dialog
        Dim strReturnFileName As String  'the file name
        Dim [of] As OPENFILENAME           'vb implementation of windows structure
        Dim intReturn As Integer

        Try
            strReturnFileName = ""
            [of].lpstrFile = New String(Chr(0), 260)
            [of].nMaxFile = Len([of].lpstrFile)
            intReturn = MSA_GetOpenFileName([of])
            If intReturn <> 0 Then
                strReturnFileName = Left([of].lpstrFile, InStr([of].lpstrFile, Chr(0)) - 1)
            End If
            MSA_SimpleGetOpenFileName = strReturnFileName
        Catch ex As Exception
            MSA_SimpleGetOpenFileName = ""
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "MSA_SimpleGetOpenFileName", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try
    End Function

End Module
