' One read operation filtered by a month, two date strings, a From/To code range and an integer
' action selector.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyJuminzeiFBData ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyJuminzeiFBDataBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 初期データを取得します。
    ''' </summary>
    ''' <returns>NkyJuminzeiFBDataResultData</returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData, ByVal tsuki As String, ByVal hurikomibi As String, ByVal tekiyobi As String, ByVal shichosonCodeFrom As String, _
                            ByVal shichosonCodeTo As String, ByVal actionKbn As Integer) As NkyJuminzeiFBDataResultData
        ' The six values reach Invoke in signature order. None of the strings is checked here, so
        ' an empty From or To value is sent as it is.
        Return CType(Me.Invoke(userContext, "GetData", tsuki, hurikomibi, tekiyobi, shichosonCodeFrom, shichosonCodeTo, actionKbn), NkyJuminzeiFBDataResultData)
    End Function

End Class
