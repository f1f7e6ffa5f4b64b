' Forwards three calls to operations named by string through the inherited Invoke and casts each
' result to its declared type. The unqualified Invoke in the last two methods is the same
' inherited method as Me.Invoke.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Public Class NkyYukyuListOutputBusinessLogicGW
    Inherits Framework.UI.ServiceGateway.ServiceGatewayBase
    Public Function GetData(ByVal userContext As UserContextData, ByVal actionKbn As Integer) As NkyYukyuListOutputResultData
        Return CType(Me.Invoke(userContext, "GetData", actionKbn), NkyYukyuListOutputResultData)
    End Function
    Public Function CreateReportData(userContext As NkyUserContextData, shugyoSts As String, fromChutoDate As Date, toChutoDate As Date, CommonSelectCustomInfo As NkyCommonSelectCustomInfo) As NkyYukyuListOutputData
        Return CType(Invoke(userContext, "CreateReportData", shugyoSts, fromChutoDate, toChutoDate, CommonSelectCustomInfo), NkyYukyuListOutputData)
    End Function
    ''' <summary>
    ''' TaishoKbn is a Char and both dates are value types. A Nothing argument therefore arrives as
    ''' Chr(0) or Date.MinValue rather than as Nothing.
    ''' </summary>
    Public Function UpdateInfo(ByVal userContext As Data.NkyUserContextData, ByVal TaishoKbn As Char, ByVal ChutoNyushaDateFrom As Date, ByVal ChutoNyushaDateTo As Date) As NkyYukyuListOutputData
        Return CType(Invoke(userContext, "UpdateInfo", TaishoKbn, ChutoNyushaDateFrom, ChutoNyushaDateTo), NkyYukyuListOutputData)
    End Function
End Class
