' Gives callers a typed GetData that hands the user context, the name "GetData" and five values to
' the Invoke inherited from ServiceGatewayBase. It then casts whatever comes back to
' NkyShoyoFBDataResultData.
Imports System
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data


Public Class NkyShoyoFBDataBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData, _
                                    ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                   ByVal kai As String, _
                                   ByVal sikyuubi As String, _
                                   ByVal furikomiBankID As String, _
                                   ByVal actionKbn As Integer) As NkyShoyoFBDataResultData
        ' CType throws InvalidCastException when the returned object is of another type, and a
        ' Nothing reply stays Nothing.
        Return CType(Me.Invoke(userContext, "GetData", nkyCommonSelectCustomInfo, kai, sikyuubi, furikomiBankID, actionKbn), NkyShoyoFBDataResultData)
    End Function

End Class
