' Forwards calculation requests to remote operations through the inherited Invoke. Each method
' builds a new argument array, and none keeps state between calls. CalcMeisai and CalcInputSheet
' send a data object and return the cast reply. CalcKoteikyuHendo and CalcKyuyo send data and drop
' any reply. GetKyuyoCalcData and GetKyuyoShimebi fetch results from explicit inputs.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data.NkyUserContextData
Imports System.Data.SqlClient

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoCalcLogicGW
    Inherits ServiceGatewayBase

    Public Function CalcMeisai(ByVal usercontext As Nky.Data.NkyUserContextData, ByVal ds As Nky.Data.NkyKyuyoMeisaiInputResultData) As Nky.Data.NkyKyuyoMeisaiInputResultData
        Return CType(Me.Invoke(usercontext, "CalcMeisai", New Object() {ds}), Nky.Data.NkyKyuyoMeisaiInputResultData)
    End Function

    Public Function CalcInputSheet(ByVal usercontext As Nky.Data.NkyUserContextData, ByVal ds As Nky.Data.NkyKyuyoInputSheetResultData, ByVal kanriID As String, ByVal tsuki As Integer) As Nky.Data.NkyKyuyoInputSheetResultData
        Return CType(Me.Invoke(usercontext, "CalcInputSheet", New Object() {ds, kanriID, tsuki}), Nky.Data.NkyKyuyoInputSheetResultData)
    End Function


    Public Sub CalcKoteikyuHendo(ByVal usercontext As Nky.Data.NkyUserContextData, ByVal ds As Nky.Data.NkyKyuyoMeisaiInputResultData)
        ' Only the ds reference is sent, and nothing is returned to the caller.
        Me.Invoke(usercontext, "CalcKoteikyuHendo", New Object() {ds})
    End Sub


    Public Function GetKyuyoCalcData(ByVal userContext As Nky.Data.NkyUserContextData, ByVal kanriID As String, ByVal tsuki As Integer, ByVal con As SqlConnection, ByVal trans As SqlTransaction) As Nky.Data.NkyKyuyoCalcResultData
        ' The caller's SqlConnection and SqlTransaction are placed in the array as plain objects
        ' after kanriID and tsuki. This method neither opens, commits nor closes them, so they
        ' remain the caller's to manage.
        Return CType(Me.Invoke(userContext, "GetKyuyoCalcData", New Object() {kanriID, tsuki, con, trans}), NkyKyuyoCalcResultData)
    End Function


    Public Function GetKyuyoShimebi(ByVal userContext As Nky.Data.NkyUserContextData, _
                                    ByVal kyuyoShiharaiKbn As String, _
                                    ByVal shikyubi As Date, ByVal kyuyoShimebi As Integer) As String
        ' shikyubi is boxed as a Date in the array, and the reply goes through CType to String, so
        ' a Nothing reply stays Nothing.
        Return CType(Me.Invoke(userContext, "GetKyuyoShimebi", New Object() {kyuyoShiharaiKbn, shikyubi, kyuyoShimebi}), String)
    End Function

    Public Sub CalcKyuyo(ByVal usercontext As NkyUserContextData, ByVal calcData As NkyKyuyoCalcResultData)
        Me.Invoke(usercontext, "CalcKyuyo", New Object() {calcData})
    End Sub

End Class
