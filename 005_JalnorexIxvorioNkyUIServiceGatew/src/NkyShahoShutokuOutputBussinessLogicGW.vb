' Gateway with a single function that forwards an output request to the inherited Invoke and
' returns NkyShahoShutokuOutputResultData. It passes the action code, the common selection info,
' the three date strings and the sort flag in that order.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Public Class NkyShahoShutokuOutputBussinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データを作成します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="actionKbn">処理区分</param>
    ''' <param name="commonInfo">共通選択条件情報データクラス</param>
    ''' <param name="dteTeishutsuBi">提出日</param>
    ''' <param name="dteShikakuBiFrom">取得喪失年月日From</param>
    ''' <param name="dteShikakuBiTo">取得喪失年月日To</param>
    ''' <param name="sort">ソート</param>
    ''' <returns>NkyShahoShutokuOutputResultData</returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As UserContextData, ByVal actionKbn As Integer, ByVal commonInfo As NkyCommonSelectCustomInfo, ByVal dteTeishutsuBi As String, ByVal dteShikakuBiFrom As String, ByVal dteShikakuBiTo As String, ByVal sort As Boolean) As NkyShahoShutokuOutputResultData
        ' The dates stay strings here and are passed as they are, so an empty or malformed value
        ' reaches Invoke unchanged.
        Return Me.Invoke(userContext, "GetData", actionKbn, commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo, sort)
    End Function
End Class
