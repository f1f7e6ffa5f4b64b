Partial Public Class frmNkyShainShahoInfo

    ''' <summary>
    ''' <paramref name="value"/> rounded to <paramref name="digits"/> decimals, halves away from
    ''' zero (100.495 to 2 decimals gives 100.50).
    ''' </summary>
    Private Function decRound(ByVal value As Decimal, ByVal digits As Integer) As Decimal
        Return Decimal.Round(value, digits, MidpointRounding.AwayFromZero)
    End Function

End Class
