Public Class RpFunc

    ''' <summary>
    ''' Rounds value to digits decimal places, halves away from zero (2.45 to 1 place gives 2.5).
    ''' </summary>
    Public Function RNDNBR(ByVal value As Double, Optional ByVal digits As Integer = 0) As Double
        Return Math.Round(value, digits, MidpointRounding.AwayFromZero)
    End Function

End Class
