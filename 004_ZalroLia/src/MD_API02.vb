Module MD_API02


    '*********************************************** 
    '
    '     「その他」で表示される「プログラムから開く」と同じ
    '     ダイアログを開く
    'sPath は、表示したいファイルの絶対パス
    '*********************************************** 

    Public Function OpenAsDialog(ByVal sPath As String) As Boolean
        ' Any error below is skipped; if ShellExecuteEx does not complete, ret keeps its default 0
        ' and the function returns False.
        On Error Resume Next

        Dim ret As Long
        Dim fInfo As SHELLEXECUTEINFO

        With fInfo
            ' The shell reads cbSize to know which structure layout it was given.
            .cbSize = Len(fInfo)
            .fMask = &H44C
            .hwnd = GetDesktopWindow()
            ' The "openas" verb shows the shell "Open with" list for sPath instead of launching
            ' its default program.
            .lpVerb = "openas"
            .lpFile = sPath
            .lpParameters = vbNullChar
            .lpDirectory = vbNullChar
            .nShow = 0
            .hInstApp = 0
            .lpIDList = 0
        End With

        '----------------------------------- 
        ' ダイアログを開く
        '----------------------------------- 
        ret = ShellExecuteEx(fInfo)

        ' Any nonzero result means the shell accepted the request.
        If ret = 0 Then
            OpenAsDialog = False
        Else
            OpenAsDialog = True
        End If

    End Function

    Declare Function ShellExecuteEx Lib "shell32.dll" ( _
         ByVal ShellExExInfo As SHELLEXECUTEINFO) As Long
    Declare Function GetDesktopWindow Lib "user32" () As Long


    ''' <summary>
    ''' Field order must match the shell's SHELLEXECUTEINFO, since cbSize and every offset are taken
    ''' from it.
    ''' </summary>
    Public Structure SHELLEXECUTEINFO
        Public cbSize As Long
        Public fMask As Long
        Public hwnd As Long
        Public lpVerb As String
        Public lpFile As String
        Public lpParameters As String
        Public lpDirectory As String
        Public nShow As Long
        Public hInstApp As Long
        Public lpIDList As Long
        Public lpClass As String
        Public hkeyClass As Long
        Public dwHotKey As Long
        Public hIcon As Long
        Public hProcess As Long
    End Structure

End Module
