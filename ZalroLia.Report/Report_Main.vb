''' <summary>
''' The report program's start. The main program runs it with sixteen ¢-separated fields (its
''' GS_外部レポート起動) and waits until it ends.
''' </summary>
Module Report_Main

    Public Sub Main()
        Application.EnableVisualStyles()
        ' |DataDirectory| in the connection string is this program's folder, where the database is.
        AppDomain.CurrentDomain.SetData("DataDirectory", Application.StartupPath)
        Call GS_レポート起動(Command())
        Dim L_開いている画面 As Integer = Application.OpenForms.Count
        If L_開いている画面 = 0 Then Exit Sub
        Dim L_Context As New ApplicationContext
        For Each L_Form As Form In Application.OpenForms
            AddHandler L_Form.FormClosed, Sub()
                                              L_開いている画面 -= 1
                                              If L_開いている画面 = 0 Then L_Context.ExitThread()
                                          End Sub
        Next
        Application.Run(L_Context)
    End Sub

    ''' <summary>
    ''' Reads the fields into the G_P_ globals in the order the main program writes them, then opens
    ''' the one or two report forms they name.
    ''' </summary>
    Public Sub GS_レポート起動(ByVal L_Parameter As String)
        Dim L_P() As String = Split(L_Parameter, "¢")
        ReDim Preserve L_P(15)
        G_P_フォーム(1) = L_P(0)
        G_P_フォーム(2) = L_P(1)
        G_P_Txt説明 = L_P(2)
        G_P_Txt縦横(1) = L_P(3)
        G_P_Txt縦横(2) = L_P(4)
        G_P_分類ID01 = Val(L_P(5))
        G_P_分類ID02 = Val(L_P(6))
        G_P_分類ID03 = Val(L_P(7))
        G_P_分類ID04 = Val(L_P(8))
        G_P_分類ID05 = Val(L_P(9))
        G_P_グループ01 = L_P(10)
        G_P_グループ02 = L_P(11)
        G_P_グループ03 = L_P(12)
        G_P_グループ04 = L_P(13)
        G_P_グループ05 = L_P(14)
        G_P_グループ = L_P(15)
        Call GS_画面OPEN(Nothing, G_P_フォーム(1))
        Call GS_画面OPEN(Nothing, G_P_フォーム(2))
    End Sub

End Module
