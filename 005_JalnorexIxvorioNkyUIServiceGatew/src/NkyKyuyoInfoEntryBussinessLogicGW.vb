' Read-and-write pair over one result type. GetData fetches an NkyKyuyoInfoEntryResultData from
' the user context alone. SetData sends an instance back and discards whatever Invoke returns.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoInfoEntryBussinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData) _
    As NkyKyuyoInfoEntryResultData
        Return CType(Me.Invoke(userContext, "GetData"), _
                        NkyKyuyoInfoEntryResultData)
    End Function

    Public Sub SetData(ByVal userContext As UserContextData, ByVal nkyKyuyoEntry As NkyKyuyoInfoEntryResultData)
        Me.Invoke(userContext, "SetData", New Object() {nkyKyuyoEntry})
    End Sub

End Class
