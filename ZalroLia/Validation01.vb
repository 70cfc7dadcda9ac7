''' <summary>
''' 数値判定処理クラスを提供します。
''' </summary>
Public NotInheritable Class Validation01 

    Public Shared Function IsNumeric(ByVal stTarget As String) As Boolean

        ' Parses with the current culture and any number style, so "$1,000" or "(5)" passes; the
        ' parsed value is discarded.
        Return Double.TryParse(stTarget, Globalization.NumberStyles.Any, Nothing, 0.0#)

    End Function

    ''' <summary>
    ''' Checks the ToString text through the String overload above.
    ''' </summary>
    Public Shared Function IsNumeric(ByVal oTarget As Object) As Boolean

        ' A Nothing argument returns False.
        Return oTarget IsNot Nothing AndAlso IsNumeric(oTarget.ToString)

    End Function

End Class
