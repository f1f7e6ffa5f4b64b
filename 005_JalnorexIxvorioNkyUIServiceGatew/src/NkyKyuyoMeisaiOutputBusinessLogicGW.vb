' Forwards payroll statement screen requests to a business logic method picked by a name string.
' Each function passes the user context, the method name and its arguments to the inherited
' Invoke, then casts the reply with CType. GetData returns a typed result object, while
' GetCmmKomonsakiValueData returns a plain DataSet, so callers read the two replies differently.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoMeisaiOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 給与明細作成処理にて使用するデータを作成します。
    ''' </summary>
    ''' <param name="userContext">ユーザデータ</param>
    ''' <param name="initMonth">初期表示年月</param>
    ''' <returns>給与明細作成処理にて使用する総合計データ</returns>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData _
                            , ByVal initMonth As String _
                            , ByVal actionKbn As Integer _
                            , Optional ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo = Nothing _
                            , Optional ByVal Tsuki As String = Nothing _
                            , Optional ByVal SikyuubiFrom As String = Nothing _
                            , Optional ByVal SikyuubiTo As String = Nothing _
                            , Optional ByVal KoyouKbnID As String = Nothing _
                            , Optional ByVal cloudKyuyoOutputKbn As String = Nothing _
                            ) As NkyKyuyoMeisaiOutputResultData
        ' All six optional parameters are always forwarded, so Invoke gets eight arguments after
        ' the name even when the caller leaves some out. An omitted filter arrives as Nothing, not
        ' as a missing argument.
        Return CType(Me.Invoke(userContext, "GetData", initMonth, actionKbn, nkyCommonSelectCustomInfo, Tsuki, SikyuubiFrom, SikyuubiTo, KoyouKbnID, cloudKyuyoOutputKbn), NkyKyuyoMeisaiOutputResultData)
    End Function

    ''' <summary>
    ''' 給与明細表に表示する項目情報を取得します。
    ''' </summary>
    Public Function GetCmmKomonsakiValueData(ByVal userContext As Framework.Data.UserContextData) As System.Data.DataSet
        Return CType(Me.Invoke(userContext, "GetCmmKomonsakiValueData"), System.Data.DataSet)
    End Function

End Class
