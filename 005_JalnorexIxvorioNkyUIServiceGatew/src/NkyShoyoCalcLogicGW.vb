' Gateway for bonus calculations through the inherited Invoke. CalcMeisai and CalcInputSheet each
' take a result object and return a new one of the same type. GetShoyoCalcData can also carry a
' SqlConnection and SqlTransaction to Invoke. kanriID is a String in this class, unlike the
' Integer used by other gateways.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

Public Class NkyShoyoCalcLogicGW
    Inherits ServiceGatewayBase

    Public Function CalcMeisai(ByVal userContext As UserContextData, ByVal ds As NkyShoyoMeisaiInputResultData) As NkyShoyoMeisaiInputResultData
        Return Me.Invoke(userContext, "CalcMeisai", ds)
    End Function

    Public Function CalcInputSheet(ByVal userContext As UserContextData, ByVal ds As NkyShoyoInputSheetResultData, ByVal kanriID As String, ByVal kai As Integer) As NkyShoyoInputSheetResultData
        Return Me.Invoke(userContext, "CalcInputSheet", ds, kanriID, kai)
    End Function

    '退職者用
    Public Function GetShoyoCalcData(ByVal userContext As UserContextData, ByVal kanriID As String, ByVal kai As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing) As NkyShoyoCalcResultData
        ' When con and trans are omitted they default to Nothing and are still forwarded, so
        ' Invoke always receives four arguments after the operation name.
        Return Me.Invoke(userContext, "GetShoyoCalcData", kanriID, kai, con, trans)
    End Function

End Class
