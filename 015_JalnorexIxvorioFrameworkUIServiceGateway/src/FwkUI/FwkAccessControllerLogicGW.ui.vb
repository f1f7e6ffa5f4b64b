''' <summary>
''' Gateway to FwkAccessControllerLogic: licences and permissions.
''' </summary>
Partial Public Class FwkAccessControllerLogicGW

    ''' <summary>
    ''' On the server, Use is returned only while a NkyuyoSet licence row is in force; otherwise the
    ''' answer is NotUse.
    ''' </summary>
    Public Function CheckNkyuyoSet(ByVal userContext As UserContextData) As FwkConst.NkyuyoSetKbn
        Return DirectCast(Me.Invoke(userContext, "CheckNkyuyoSet"), FwkConst.NkyuyoSetKbn)
    End Function

    ''' <summary>
    ''' Valid comes back True only when the licence "SubSystem." plus subSystemID is in force and
    ''' the user has a permission row for that subsystem with an empty FuncID.
    ''' </summary>
    Public Function HasPermission(ByVal userContext As UserContextData, ByVal userID As String, ByVal subSystemID As String) As PermissionResultData
        Return DirectCast(Me.Invoke(userContext, "HasPermission", userID, subSystemID), PermissionResultData)
    End Function

    ''' <summary>
    ''' The server answers from the subsystem licence alone, so naibuID does not change the result.
    ''' </summary>
    Public Function UseSubSystem(ByVal userContext As UserContextData, ByVal naibuID As Integer, ByVal subSystemID As String) As Boolean
        Return CBool(Me.Invoke(userContext, "UseSubSystem", naibuID, subSystemID))
    End Function

    Public Function CloudFreeLicence(ByVal userContext As UserContextData, ByVal subSystemID As String) As String
        Return CStr(Me.Invoke(userContext, "CloudFreeLicence", subSystemID))
    End Function

    ''' <summary>
    ''' The server returns NO without the MyNumber licence, DontHasLicencePermission with the
    ''' licence but no Cmm/MyNumber permission row, and Yes otherwise.
    ''' </summary>
    Public Function HasMyNumberLicenceFuncPermission(ByVal userContext As UserContextData, ByVal userID As String) As FwkConst.LicenceFuncPermissionKbn
        Return DirectCast(Me.Invoke(userContext, "HasMyNumberLicenceFuncPermission", userID), FwkConst.LicenceFuncPermissionKbn)
    End Function

End Class
