''' <summary>
''' 数値判定処理クラスを提供します。
''' </summary>
Public NotInheritable Class Validation

    Public Shared Function IsNumeric(ByVal stTarget As String) As Boolean

        ' Accepts any NumberStyles in the current culture and discards the parsed value; a null
        ' string gives False.
        Return Double.TryParse(stTarget, Globalization.NumberStyles.Any, Nothing, 0.0#)

    End Function

    Public Shared Function IsNumeric(ByVal oTarget As Object) As Boolean

        Return oTarget IsNot Nothing AndAlso IsNumeric(oTarget.ToString)

    End Function

End Class
