''' <summary>
''' Declares an empty public class that adds no members or behavior.
''' </summary>
Public Class Form3

End Class
