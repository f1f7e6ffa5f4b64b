' Wraps one remote call: GetData puts the two dates and then the selection info into an argument
' array, passes it to the inherited Invoke under the name "GetData", and DirectCasts the reply to
' the result type.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKoyoShutokuOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal ShikakuFrom As Date, ByVal ShikakuTo As Date _
                            , ByVal CmmInfo As NkyCommonSelectCustomInfo) As NkyKoyoShutokuOutputResultData
        Return DirectCast(Me.Invoke(userContext, "GetData", New Object() {ShikakuFrom, ShikakuTo, CmmInfo}), NkyKoyoShutokuOutputResultData)
    End Function

End Class
