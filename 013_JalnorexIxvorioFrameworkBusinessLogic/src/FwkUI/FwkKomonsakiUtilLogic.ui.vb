Partial Public Class FwkKomonsakiUtilLogic

    ''' <summary>
    ''' The user context of the same client in the subsystem <paramref name="subSystemID"/>: the
    ''' client's years of that subsystem that overlap the business year of
    ''' <paramref name="userContext"/> (M_CmmKomonsakiShoriKbn). Nothing when the client does not
    ''' use the subsystem for that year.
    ''' </summary>
    Public Function GetSubSystemUserContextbyJigyoNendoisMatch(ByVal userContext As UserContextData, ByVal subSystemID As String) As UserContextData
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@NaibuID", userContext.Komonsaki.NaibuID)
        params.Add("@SubSystemID", subSystemID)
        params.Add("@FromJigyoNendo", userContext.Komonsaki.FromJigyoNendo)
        params.Add("@ToJigyoNendo", userContext.Komonsaki.ToJigyoNendo)
        Dim table As DataTable = New FwkSettingDac().SelectTable( _
            "SELECT FromJigyoNendo, ToJigyoNendo FROM M_CmmKomonsakiShoriKbn " & _
            "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND SubSystemID = @SubSystemID AND SubSystemUseFlg = 1 " & _
            "AND FromJigyoNendo <= @ToJigyoNendo AND ToJigyoNendo >= @FromJigyoNendo ORDER BY FromJigyoNendo", _
            params, "M_CmmKomonsakiShoriKbn", userContext.SubSystemVersion)
        If table.Rows.Count = 0 Then
            Return Nothing
        End If
        Dim result As UserContextData = Copy2NewUserContext(userContext)
        result.SubSystemID = subSystemID
        result.Komonsaki.FromJigyoNendo = CDate(table.Rows(0)("FromJigyoNendo"))
        result.Komonsaki.ToJigyoNendo = CDate(table.Rows(0)("ToJigyoNendo"))
        Return result
    End Function

End Class
