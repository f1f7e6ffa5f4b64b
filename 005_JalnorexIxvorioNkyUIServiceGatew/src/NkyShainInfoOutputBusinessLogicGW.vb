' Gateway with a single function that forwards a target year-month string and the employee
' selection info to the inherited Invoke. It returns the result as NkyShainInfoOutputResultData.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Public Class NkyShainInfoOutputBusinessLogicGW
    Inherits ServiceGatewayBase


    ''' <summary>
    ''' データを取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="GyomuDate">対象年月</param>
    ''' <param name="commonSelectCustomInfo">社員選択情報データクラス</param>
    ''' <returns>NkyShainInfoOutputResultData</returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As UserContextData, ByVal GyomuDate As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo) As NkyShainInfoOutputResultData
        ' GyomuDate is forwarded as a string without parsing, so format checks are not done here.
        Return Me.Invoke(userContext, "GetData", GyomuDate, commonSelectCustomInfo)
    End Function

End Class
