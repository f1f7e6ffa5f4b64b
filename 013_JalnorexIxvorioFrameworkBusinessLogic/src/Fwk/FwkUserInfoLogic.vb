''' <summary>
''' Settings kept per user of an office (table M_FwkUserInfo).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkUserInfoLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' "1" when the user menu of page 00 is kept per user, "0" when per office, an empty string
    ''' when the user has not chosen yet.
    ''' </summary>
    Public Function GetNkyUserSetteiMenuKbn(ByVal userContext As UserContextData) As String
        ' If() turns a Nothing from NStr into an empty string, so callers always get a string, and
        ' an empty one when the user has no row yet.
        Dim value As Object = New FwkSettingDac().ExecScalar( _
            "SELECT NkyUserSetteiMenuKbn FROM M_FwkUserInfo WHERE JimushoID = @JimushoID AND UserID = @UserID", _
            UserParameters(userContext), userContext.SubSystemVersion)
        Return If(NStr(value), String.Empty)
    End Function

    ''' <summary>
    ''' Works as an upsert: it updates the user's row first and inserts only when nothing was
    ''' updated, so the first call creates the row and later calls overwrite the choice.
    ''' </summary>
    Public Sub SetNkyUserSetteiMenuKbn(ByVal userContext As UserContextData, ByVal menuKbn As String)
        Dim dac As New FwkSettingDac
        ' One collection serves both statements, so the insert gets the same key, choice and
        ' updater ID as the update without being rebuilt.
        Dim params As DacBase.ParameterCollection = UserParameters(userContext)
        params.Add("@NkyUserSetteiMenuKbn", menuKbn)
        params.Add("@LastUpdateUserID", userContext.User.UserID)
        Dim count As Integer = dac.ExecUpdate( _
            "UPDATE M_FwkUserInfo SET NkyUserSetteiMenuKbn = @NkyUserSetteiMenuKbn, LastUpdateUserID = @LastUpdateUserID, LastUpdateTime = GETDATE() " & _
            "WHERE JimushoID = @JimushoID AND UserID = @UserID", params, userContext.SubSystemVersion)
        ' A count of 0 means this office and user have no row yet.
        If count = 0 Then
            dac.ExecInsert( _
                "INSERT INTO M_FwkUserInfo (JimushoID, UserID, NkyUserSetteiMenuKbn, LastUpdateUserID, LastUpdateTime) " & _
                "VALUES (@JimushoID, @UserID, @NkyUserSetteiMenuKbn, @LastUpdateUserID, GETDATE())", params, userContext.SubSystemVersion)
        End If
    End Sub

    ''' <summary>
    ''' Builds the key shared by the read and the write, so both address the same row: the office
    ''' and the current user taken from the context.
    ''' </summary>
    Private Shared Function UserParameters(ByVal userContext As UserContextData) As DacBase.ParameterCollection
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@UserID", userContext.User.UserID)
        Return params
    End Function

End Class
