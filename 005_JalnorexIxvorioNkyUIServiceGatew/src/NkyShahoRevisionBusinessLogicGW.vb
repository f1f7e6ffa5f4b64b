' Gateway over three operations, each delegated to the inherited Invoke with the user context
' first, then the operation name, then the arguments. GetSanteiData returns a
' NkyShahoRevisionResultData. SetData sends back a NkyShahoSanteiData rather than that result
' type. GetKoteikyuHendoCalcData returns a plain DataSet.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data

Public Class NkyShahoRevisionBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データを取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns>NkyShahoRevisionResultData</returns>
    ''' <remarks></remarks>
    Public Function GetSanteiData(ByVal userContext As UserContextData, ByVal GyomuDate1 As String, ByVal GyomuDate2 As String, ByVal santeiKaishiYm As String) As NkyShahoRevisionResultData
        ' Invoke receives the two business dates and the start year-month positionally, so
        ' swapping GyomuDate1 and GyomuDate2 here would swap them in the request.
        Return Me.Invoke(userContext, "GetSanteiData", GyomuDate1, GyomuDate2, santeiKaishiYm)
    End Function

    ''' <summary>
    ''' データを設定します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As UserContextData, ByVal resultData As NkyShahoSanteiData, ByVal santeiKaishiYm As String, ByVal printBtnFlg As Boolean)
        ' santeiKaishiYm and printBtnFlg are forwarded unchanged after the data object, and this
        ' Sub discards whatever Invoke returns.
        Me.Invoke(userContext, "SetData", resultData, santeiKaishiYm, printBtnFlg)
    End Sub

    ''' <summary>
    ''' 定時改定時遡及５級差以上チェック処理に必要なデータを取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function GetKoteikyuHendoCalcData(ByVal userContext As NkyUserContextData, ByVal tsuki As Integer) As DataSet
        ' Only this method in the class requires the NkyUserContextData context type, so callers
        ' holding a plain UserContextData cannot reach it.
        Return Me.Invoke(userContext, "GetKoteikyuHendoCalcData", tsuki)
    End Function

End Class
