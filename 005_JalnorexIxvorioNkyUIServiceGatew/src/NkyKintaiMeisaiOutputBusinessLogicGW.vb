' One read with two required values, a month string and an action selector, plus three optional
' string filters.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 勤怠情報出力 ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyKintaiMeisaiOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データの読み込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData, ByVal initMonth As String, ByVal actionKbn As Integer, Optional ByVal KoyouKbnID As String = Nothing, Optional ByVal tsuki As String = Nothing, Optional ByVal kanriID As String = Nothing) As NkyKintaiMeisaiOutputResultData
        ' Omitted optional arguments are still sent, as Nothing, in their fixed positions. The
        ' operation therefore always receives five values after the context.
        Return CType(Me.Invoke(userContext, "GetData", initMonth, actionKbn, KoyouKbnID, tsuki, kanriID), NkyKintaiMeisaiOutputResultData)
    End Function

End Class
