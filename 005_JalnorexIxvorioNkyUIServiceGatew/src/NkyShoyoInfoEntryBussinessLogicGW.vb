' Pairs a read and a write of NkyShoyoInfoEntryResultData over the inherited Invoke. GetData casts
' the object Invoke returns, while SetData sends that same type back and discards any reply.
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoInfoEntryBussinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData) As NkyShoyoInfoEntryResultData
        Return CType(MyBase.Invoke(userContext, "GetData"), NkyShoyoInfoEntryResultData)
    End Function

    Public Sub SetData(ByVal userContext As UserContextData, _
                           ByVal nkyKyuyoEntry As NkyShoyoInfoEntryResultData)
        MyBase.Invoke(userContext, "SetData", nkyKyuyoEntry)
    End Sub

End Class
