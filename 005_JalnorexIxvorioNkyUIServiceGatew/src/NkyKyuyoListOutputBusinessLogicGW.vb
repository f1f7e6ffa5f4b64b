' GetData sends a Hashtable and optional custom info to the inherited Invoke as "GetData" and
' DirectCasts the reply.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoListOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData( _
                            ByVal userContext As UserContextData, _
                            ByVal MyList As Hashtable, _
                            Optional ByVal nkyCommonSelectCustomInfo As NkyKyuyoListOutputCustomInfo = Nothing) _
                        As NkyKyuyoListOutputResultData
        ' When the optional info is omitted, the array still has two elements, the second being
        ' Nothing.
        Return DirectCast(Me.Invoke(userContext, "GetData", New Object() {MyList, nkyCommonSelectCustomInfo}), NkyKyuyoListOutputResultData)
    End Function

End Class
