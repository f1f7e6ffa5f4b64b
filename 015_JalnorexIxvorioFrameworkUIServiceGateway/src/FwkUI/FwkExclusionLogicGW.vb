''' <summary>
''' Gateway to FwkExclusionLogic: the locks of the screens.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkExclusionLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' CheckResult is False when another ExclusionGuid holds the same office, subsystem, function
    ''' and client. For example, a screen with G2 is refused while one with G1 holds the lock.
    ''' isCheckOnly skips the insert, and calling again with the same guid adds no second row.
    ''' </summary>
    Public Function ExclusionRegister(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                      ByVal level As Integer, ByVal isCheckOnly As Boolean) As ExclusionResultData
        Return DirectCast(Me.Invoke(userContext, "ExclusionRegister", parameters, level, isCheckOnly), ExclusionResultData)
    End Function

    ''' <summary>
    ''' isOtherOnly leaves out rows of the caller's own guid; level is not part of the count.
    ''' </summary>
    Public Function ExclusionCheck(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                   ByVal level As Integer, ByVal isOtherOnly As Boolean) As ExclusionResultData
        Return DirectCast(Me.Invoke(userContext, "ExclusionCheck", parameters, level, isOtherOnly), ExclusionResultData)
    End Function

    ''' <summary>
    ''' isAllFunctions deletes every lock of the guid, whatever its function.
    ''' </summary>
    Public Function ExclusionRelease(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                     ByVal isAllFunctions As Boolean) As Boolean
        Return CBool(Me.Invoke(userContext, "ExclusionRelease", parameters, isAllFunctions))
    End Function

End Class
