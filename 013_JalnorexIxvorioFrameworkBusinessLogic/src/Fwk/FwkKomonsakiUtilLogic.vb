''' <summary>
''' The fiscal years of a client (komonsaki): M_CmmKomonsakiInfo holds one row per client and
''' year (NaibuID, with ZennenNaibuID pointing at the year before), M_CmmKomonsakiShoriKbn the
''' subsystems used in that year and their periods.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkKomonsakiUtilLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' The NaibuID of the client's latest year that has the subsystem; 0 when there is none.
    ''' </summary>
    Public Function GetLastNaibuID(ByVal userContext As UserContextData, ByVal komonsakiID As String, ByVal subSystemID As String, _
                                   Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing) As Integer
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@KomonsakiID", komonsakiID)
        params.Add("@SubSystemID", subSystemID)
        Dim sql As String = "SELECT ISNULL(MAX(K.NaibuID), 0) FROM M_CmmKomonsakiInfo K " & _
                            "INNER JOIN M_CmmKomonsakiShoriKbn S ON S.JimushoID = K.JimushoID AND S.NaibuID = K.NaibuID AND S.SubSystemID = @SubSystemID " & _
                            "WHERE K.JimushoID = @JimushoID AND K.KomonsakiID = @KomonsakiID"
        Dim dac As New FwkSettingDac
        If con Is Nothing Then
            Return NInt(dac.ExecScalar(sql, params, userContext.SubSystemVersion))
        End If
        Return NInt(dac.ExecScalar(con, trans, sql, params, userContext.SubSystemVersion))
    End Function

    ''' <summary>
    ''' A copy of the user context whose user and client can be changed without changing the
    ''' original.
    ''' </summary>
    Public Function Copy2NewUserContext(ByVal userContext As UserContextData) As UserContextData
        Dim copy As UserContextData = DirectCast(ShallowCopy(userContext), UserContextData)
        copy.User = DirectCast(ShallowCopy(userContext.User), UserData)
        copy.Komonsaki = DirectCast(ShallowCopy(userContext.Komonsaki), KomonsakiSelectData)
        Return copy
    End Function

    ''' <summary>
    ''' <paramref name="naibuID"/> when the subsystem of the user context is used in that year
    ''' of the client, otherwise 0.
    ''' </summary>
    Public Function GetValidNaibuID(ByVal userContext As UserContextData, ByVal naibuID As Integer) As Integer
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@SubSystemID", userContext.SubSystemID)
        Dim count As Integer = NInt(New FwkSettingDac().ExecScalar( _
            "SELECT COUNT(*) FROM M_CmmKomonsakiShoriKbn WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND SubSystemID = @SubSystemID AND SubSystemUseFlg = 1", _
            params, userContext.SubSystemVersion))
        Return If(count > 0, naibuID, 0)
    End Function

    ''' <summary>
    ''' The user context of the year before <paramref name="naibuID"/> for the subsystem, or
    ''' Nothing when the client has no such year or does not use the subsystem in it.
    ''' </summary>
    Public Function GetZennenUserContext(ByVal userContext As UserContextData, ByVal naibuID As Integer, ByVal subSystemID As String) As UserContextData
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@SubSystemID", subSystemID)
        Dim table As DataTable = New FwkSettingDac().SelectTable( _
            "SELECT K.NaibuID, K.KomonsakiID, K.KomonsakiName, K.FromJigyoNendo, K.ToJigyoNendo, K.ShimebiMonth, K.ShimebiDay, " & _
            "S.FromJigyoNendo AS SystemFromJigyoNendo, S.ToJigyoNendo AS SystemToJigyoNendo " & _
            "FROM M_CmmKomonsakiInfo T " & _
            "INNER JOIN M_CmmKomonsakiInfo K ON K.JimushoID = T.JimushoID AND K.NaibuID = T.ZennenNaibuID " & _
            "INNER JOIN M_CmmKomonsakiShoriKbn S ON S.JimushoID = K.JimushoID AND S.NaibuID = K.NaibuID AND S.SubSystemID = @SubSystemID AND S.SubSystemUseFlg = 1 " & _
            "WHERE T.JimushoID = @JimushoID AND T.NaibuID = @NaibuID", _
            params, "M_CmmKomonsakiInfo", userContext.SubSystemVersion)
        If table.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim row As DataRow = table.Rows(0)
        Dim result As UserContextData = Copy2NewUserContext(userContext)
        result.SubSystemID = subSystemID
        With result.Komonsaki
            .NaibuID = NInt(row("NaibuID"))
            .KomonsakiID = NStr(row("KomonsakiID"))
            .Name = NStr(row("KomonsakiName"))
            .FromBasicJigyoNendo = DateOf(row("FromJigyoNendo"))
            .ToBasicJigyoNendo = DateOf(row("ToJigyoNendo"))
            .FromJigyoNendo = DateOf(row("SystemFromJigyoNendo"))
            .ToJigyoNendo = DateOf(row("SystemToJigyoNendo"))
            .ShimebiMonth = NInt(row("ShimebiMonth"))
            .ShimebiDay = NInt(row("ShimebiDay"))
        End With
        Return result
    End Function

    Private Shared Function DateOf(ByVal value As Object) As Date
        If value Is Nothing OrElse value Is DBNull.Value Then
            Return Nothing
        End If
        Return CDate(value)
    End Function

    Private Shared ReadOnly MemberwiseCloneMethod As Reflection.MethodInfo = _
        GetType(Object).GetMethod("MemberwiseClone", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    Private Shared Function ShallowCopy(ByVal value As Object) As Object
        If value Is Nothing Then
            Return Nothing
        End If
        Return MemberwiseCloneMethod.Invoke(value, Nothing)
    End Function

End Class
