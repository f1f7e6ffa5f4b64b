' Gateway pairing a read and a write of NkyShichosonInyoResultData. The object from GetData is the
' kind of object SetData returns through the inherited Invoke.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShichosonInyoBusinessLogicGW
    Inherits ServiceGatewayBase


    Public Function GetData(ByVal userContext As UserContextData) As NkyShichosonInyoResultData
        Return Me.Invoke(userContext, "GetData")
    End Function

    Public Sub SetData(ByVal userContext As UserContextData, ByVal resultData As NkyShichosonInyoResultData)
        Me.Invoke(userContext, "SetData", resultData)
    End Sub

End Class
