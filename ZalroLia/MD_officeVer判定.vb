''' <summary>
''' Starts Excel through COM to read its version, then quits it; below 12 yields "2003以前", otherwise
''' "2007以降", so 16 gives "2007以降". Any failure, such as Excel being absent, yields "2003以前".
''' </summary>
Module MD_officeVer判定
    Public Function GF_officeVer判定() As String
        Dim ExcelApp As Object
        Dim ver As Double
        Dim Ver_Msg As String
        Try
            'Excel Version情報の取得
            ExcelApp = CreateObject("Excel.Application")
            ver = ExcelApp.Version
            'Excelを終了
            ExcelApp.Quit()
            ExcelApp = Nothing
            'Excelの「Version」を取得して判定
            If ver < 12 Then
                Ver_Msg = "2003以前"
            Else
                Ver_Msg = "2007以降"
            End If
            Return Ver_Msg
        Catch ex As Exception
            GS_Cursors_Default()
            Ver_Msg = "2003以前"
            Return Ver_Msg
        End Try
    End Function
End Module
