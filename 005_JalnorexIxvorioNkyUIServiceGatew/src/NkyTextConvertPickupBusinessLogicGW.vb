' Reads and writes NkyTextConvertResultData over the inherited Invoke. GetData casts the reply,
' and SetData sends a result object back under the name "SetData" and ignores any reply.
Imports System.Web.Services


Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyTextConvertPickupBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData) As NkyTextConvertResultData
        Return CType(MyBase.Invoke(userContext, "GetData"), NkyTextConvertResultData)
    End Function

    Public Sub SetData(ByVal userContext As UserContextData, _
                           ByVal resultData As NkyTextConvertResultData)
        MyBase.Invoke(userContext, "SetData", resultData)
    End Sub
End Class
