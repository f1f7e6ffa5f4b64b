' Gateway for a read and a write of an untyped DataSet through the inherited Invoke. SetData
' returns an Integer from Invoke, while most SetData methods in the other gateways are Subs.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports System.Data
Public Class NkyShainInputCheckBusinessLogicGW
    Inherits ServiceGatewayBase


    Public Function GetData(ByVal userContext As UserContextData) As DataSet
        Return Me.Invoke(userContext, "GetData")
    End Function


    Public Function SetData(ByVal userContext As UserContextData, ByVal ds As DataSet) As Integer
        Return Me.Invoke(userContext, "SetData", ds)
    End Function


End Class
