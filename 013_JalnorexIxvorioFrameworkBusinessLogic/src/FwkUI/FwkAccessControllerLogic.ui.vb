''' <summary>
''' Licences and permissions (tables M_FwkLicence and M_FwkUserPermission). A licence is granted
''' only by a row in force for it; without one the answer is "not licensed".
''' </summary>
Partial Public Class FwkAccessControllerLogic

    ''' <summary>True when the licence <paramref name="licenceID"/> is in force for the office (or the whole installation).</summary>
    Private Shared Function HasLicence(ByVal userContext As UserContextData, ByVal licenceID As String) As Boolean
        Dim p As New DacBase.ParameterCollection
        p.Add("@LicenceID", licenceID)
        p.Add("@JimushoID", If(userContext Is Nothing, String.Empty, NStr(userContext.JimushoID)))
        Dim value As Object = New FwkLicenceDac().ExecScalar( _
            "SELECT COUNT(*) FROM M_FwkLicence WHERE LicenceID = @LicenceID AND (JimushoID = @JimushoID OR JimushoID IS NULL) " & _
            "AND LicenceValue = '1' AND (ToKigen IS NULL OR ToKigen >= GETDATE())", p, If(userContext Is Nothing, 0, userContext.SubSystemVersion))
        Return NInt(value) > 0
    End Function

    ''' <summary>True when the user has the permission row for the subsystem (and function).</summary>
    Private Shared Function HasUserPermission(ByVal userContext As UserContextData, ByVal userID As String, ByVal subSystemID As String, ByVal funcID As String) As Boolean
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID", NStr(userContext.JimushoID))
        p.Add("@UserID", NStr(userID))
        p.Add("@SubSystemID", NStr(subSystemID))
        p.Add("@FuncID", NStr(funcID))
        Dim value As Object = New FwkLicenceDac().ExecScalar( _
            "SELECT COUNT(*) FROM M_FwkUserPermission WHERE JimushoID = @JimushoID AND UserID = @UserID AND SubSystemID = @SubSystemID " & _
            "AND FuncID = @FuncID AND Permission = 1", p, userContext.SubSystemVersion)
        Return NInt(value) > 0
    End Function

    ''' <summary>Whether the salary settings (給与設定) may be used: Use only with the licence NkyuyoSet.</summary>
    Public Function CheckNkyuyoSet(ByVal userContext As UserContextData) As FwkConst.NkyuyoSetKbn
        Return If(HasLicence(userContext, "NkyuyoSet"), FwkConst.NkyuyoSetKbn.Use, FwkConst.NkyuyoSetKbn.NotUse)
    End Function

    ''' <summary>Whether the user may use the subsystem <paramref name="subSystemID"/>.</summary>
    Public Function HasPermission(ByVal userContext As UserContextData, ByVal userID As String, ByVal subSystemID As String) As PermissionResultData
        Dim result As New PermissionResultData
        result.JimushoID = userContext.JimushoID
        result.UserID = userID
        result.SubSystemID = subSystemID
        result.Valid = HasLicence(userContext, "SubSystem." & subSystemID) AndAlso HasUserPermission(userContext, userID, subSystemID, String.Empty)
        Return result
    End Function

    ''' <summary>Whether the client <paramref name="naibuID"/> may use the subsystem <paramref name="subSystemID"/> (its licence).</summary>
    Public Function UseSubSystem(ByVal userContext As UserContextData, ByVal naibuID As Integer, ByVal subSystemID As String) As Boolean
        Return HasLicence(userContext, "SubSystem." & subSystemID)
    End Function

    ''' <summary>"1" when the free cloud licence of <paramref name="subSystemID"/> is in force, otherwise "0".</summary>
    Public Function CloudFreeLicence(ByVal userContext As UserContextData, ByVal subSystemID As String) As String
        Return If(HasLicence(userContext, "CloudFree." & subSystemID), "1", "0")
    End Function

    ''' <summary>
    ''' Whether the user may use the My Number functions: Yes with the My Number licence and the
    ''' user's permission; otherwise refused (NO, which is Disable and DontHasLicencePermission too).
    ''' </summary>
    Public Function HasMyNumberLicenceFuncPermission(ByVal userContext As UserContextData, ByVal userID As String) As FwkConst.LicenceFuncPermissionKbn
        If Not HasLicence(userContext, "MyNumber") Then
            Return FwkConst.LicenceFuncPermissionKbn.NO
        End If
        If Not HasUserPermission(userContext, userID, "Cmm", "MyNumber") Then
            Return FwkConst.LicenceFuncPermissionKbn.DontHasLicencePermission
        End If
        Return FwkConst.LicenceFuncPermissionKbn.Yes
    End Function

End Class

''' <summary>Reads M_FwkLicence and M_FwkUserPermission.</summary>
<ClassVersion("1.0.0")>
Friend Class FwkLicenceDac
    Inherits DacBase
End Class
