Module MD_MP3
    Public Class Program
        ''' <summary>
        ''' Main has no body, so calling it has no effect.
        ''' </summary>
        Public Shared Sub Main()
        End Sub
    End Class
End Module
