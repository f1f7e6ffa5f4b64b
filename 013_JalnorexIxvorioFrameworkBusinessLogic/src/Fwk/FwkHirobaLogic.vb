''' <summary>
''' Cloud portal login of a user (table M_FwkHirobaLogin).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkHirobaLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' The portal login of a user; a user without a row has no setting (HirobaMember.None).
    ''' </summary>
    Public Function GetLoginSetting(ByVal userContext As UserContextData, ByVal userID As String) As HirobaLoginData
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@UserID", userID)
        Dim table As DataTable = New FwkSettingDac().SelectTable( _
            "SELECT HirobaUserID, HirobaPassword, HirobaMember FROM M_FwkHirobaLogin WHERE JimushoID = @JimushoID AND UserID = @UserID", _
            params, "M_FwkHirobaLogin", userContext.SubSystemVersion)
        Dim result As New HirobaLoginData
        If table.Rows.Count = 0 Then
            result.HirobaMemberSetting = FwkConst.HirobaMember.None
        Else
            Dim row As DataRow = table.Rows(0)
            result.HirobaUserID = NStr(row("HirobaUserID"))
            result.HirobaPassword = NStr(row("HirobaPassword"))
            result.HirobaMemberSetting = CType(NInt(row("HirobaMember")), FwkConst.HirobaMember)
        End If
        Return result
    End Function

End Class
