Partial Public Class FwkKomonsakiUtilLogicGW

    ''' <summary>
    ''' Returns Nothing when no used year overlaps; otherwise a copy of the context carrying the
    ''' earliest overlapping year.
    ''' </summary>
    Public Function GetSubSystemUserContextbyJigyoNendoisMatch(ByVal userContext As UserContextData, ByVal subSystemID As String) As UserContextData
        Return DirectCast(Me.Invoke(userContext, "GetSubSystemUserContextbyJigyoNendoisMatch", subSystemID), UserContextData)
    End Function

End Class
