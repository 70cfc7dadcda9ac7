Module MD_MP3
    Public Class Program
        ''' <summary>
        ''' The program's start: runs the main menu's default instance, which the other forms use as their owner.
        ''' </summary>
        Public Shared Sub Main()
            Application.EnableVisualStyles()
            Application.Run(FA_メインメニュー)
        End Sub
    End Class
End Module
