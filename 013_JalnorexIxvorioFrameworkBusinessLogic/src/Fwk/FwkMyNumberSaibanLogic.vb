''' <summary>
''' Numbering of the My Number entries: M_CmmNumberSaiban keeps per office the last NumberID
''' given out in M_CmmNumberInfo.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkMyNumberSaibanLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Raises the office's current number to the highest NumberID registered, so that the next
    ''' number given out follows the registered ones.
    ''' </summary>
    Public Sub UpdateCurrentNumber(ByVal userContext As UserContextData)
        Dim dac As New FwkSettingDac
        Dim maxNumber As Integer = NInt(dac.ExecScalar( _
            "SELECT ISNULL(MAX(NumberID), 0) FROM M_CmmNumberInfo WHERE JimushoID = @JimushoID", OfficeParameters(userContext), userContext.SubSystemVersion))
        Dim current As Object = dac.ExecScalar( _
            "SELECT CurrentNumber FROM M_CmmNumberSaiban WHERE JimushoID = @JimushoID", OfficeParameters(userContext), userContext.SubSystemVersion)

        Dim params As DacBase.ParameterCollection = OfficeParameters(userContext)
        params.Add("@CurrentNumber", maxNumber)
        params.Add("@LastUpdateUserID", userContext.User.UserID)
        If current Is Nothing OrElse current Is DBNull.Value Then
            dac.ExecInsert( _
                "INSERT INTO M_CmmNumberSaiban (JimushoID, CurrentNumber, LastUpdateUserID, LastUpdateTime) VALUES (@JimushoID, @CurrentNumber, @LastUpdateUserID, GETDATE())", _
                params, userContext.SubSystemVersion)
        ElseIf NInt(current) < maxNumber Then
            dac.ExecUpdate( _
                "UPDATE M_CmmNumberSaiban SET CurrentNumber = @CurrentNumber, LastUpdateUserID = @LastUpdateUserID, LastUpdateTime = GETDATE() WHERE JimushoID = @JimushoID", _
                params, userContext.SubSystemVersion)
        End If
    End Sub

    Private Shared Function OfficeParameters(ByVal userContext As UserContextData) As DacBase.ParameterCollection
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        Return params
    End Function

End Class
