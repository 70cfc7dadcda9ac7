' Opens the shell's "Open with" dialog for one file path. OpenAsDialog fills a SHELLEXECUTEINFO
' with the "openas" verb, using the desktop window as owner, and passes it to ShellExecuteEx,
' which is declared below. The function returns True when that call reports a nonzero result.
Imports System.Runtime.InteropServices

Module MD_API02


    '*********************************************** 
    '
    '     「その他」で表示される「プログラムから開く」と同じ
    '     ダイアログを開く
    'sPath は、表示したいファイルの絶対パス
    '*********************************************** 

    Public Function OpenAsDialog(ByVal sPath As String) As Boolean
        ' Any error, including one thrown by the API call, is skipped silently, so ret keeps its
        ' default 0 and the function returns False.
        On Error Resume Next

        Dim ret As Long
        Dim fInfo As SHELLEXECUTEINFO

        With fInfo
            ' ShellExecuteEx reads cbSize to check the structure layout, so it must be the
            ' marshalled size of the whole structure.
            .cbSize = Marshal.SizeOf(fInfo)
            .fMask = &H40C
            .hwnd = GetDesktopWindow()
            .lpVerb = "openas"
            .lpFile = sPath
            .lpParameters = vbNullChar
            .lpDirectory = vbNullChar
            .nShow = 1
            .hInstApp = IntPtr.Zero
            .lpIDList = IntPtr.Zero
        End With

        '----------------------------------- 
        ' ダイアログを開く
        '----------------------------------- 
        ret = ShellExecuteEx(fInfo)

        If ret = 0 Then
            OpenAsDialog = False
        Else
            OpenAsDialog = True
        End If

    End Function

    Declare Function ShellExecuteEx Lib "shell32.dll" ( _
         ByRef ShellExExInfo As SHELLEXECUTEINFO) As Integer
    Declare Function GetDesktopWindow Lib "user32" () As IntPtr


    Public Structure SHELLEXECUTEINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public hwnd As IntPtr
        Public lpVerb As String
        Public lpFile As String
        Public lpParameters As String
        Public lpDirectory As String
        Public nShow As Integer
        Public hInstApp As IntPtr
        Public lpIDList As IntPtr
        Public lpClass As String
        Public hkeyClass As IntPtr
        Public dwHotKey As Integer
        Public hIcon As IntPtr
        Public hProcess As IntPtr
    End Structure

End Module
