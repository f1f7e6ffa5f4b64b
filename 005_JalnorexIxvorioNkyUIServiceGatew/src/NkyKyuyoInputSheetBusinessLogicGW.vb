' Wraps input-sheet calls through the inherited Invoke, each named by a string equal to the method
' name. GetData, GetMeisaiData and GetAmanoImportData return NkyKyuyoInputSheetResultData. SetData
' takes that type back together with an NkyInputSheetParametersData. UpdateShainJyuminzei sends
' only the user context.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoInputSheetBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyKyuyoInputSheetResultData
        Return DirectCast(Me.Invoke(userContext, "GetData"), NkyKyuyoInputSheetResultData)
    End Function

    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyInputSheetParametersData) As NkyKyuyoInputSheetResultData
        Return DirectCast(Me.Invoke(userContext, "GetMeisaiData", New Object() {params}), NkyKyuyoInputSheetResultData)
    End Function

    Public Function GetAmanoImportData(ByVal userContext As NkyUserContextData, ByVal koyouKbnID As Integer) As NkyKyuyoInputSheetResultData
        Return DirectCast(Me.Invoke(userContext, "GetAmanoImportData", New Object() {koyouKbnID}), NkyKyuyoInputSheetResultData)
    End Function

    Public Function SetData(ByVal userContext As NkyUserContextData, ByVal inputSheet As NkyKyuyoInputSheetResultData, ByVal params As NkyInputSheetParametersData) As Integer
        ' The reply goes through CType to Integer, so a Nothing reply becomes 0 instead of raising
        ' an error, and callers cannot tell it from a real zero.
        Return CType(Me.Invoke(userContext, "SetData", New Object() {inputSheet, params}), Integer)
    End Function

    Public Sub UpdateShainJyuminzei(ByVal userContext As NkyUserContextData)
        Me.Invoke(userContext, "UpdateShainJyuminzei")
    End Sub

End Class
