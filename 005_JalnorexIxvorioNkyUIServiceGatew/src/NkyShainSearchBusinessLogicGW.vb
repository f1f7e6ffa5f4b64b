' Gateway for employee searches through the inherited Invoke. GetData returns
' NkyShainSearchResultData for a search described by an action code, caller type, target class,
' department code range, month count, bonus count and start year-month. GetShainInfoData returns
' an untyped DataSet for one business date string.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data
Public Class NkyShainSearchBusinessLogicGW
    Inherits ServiceGatewayBase


    ''' <summary>
    ''' データを取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="actionKbn">アクション区分</param>
    ''' <param name="yobiMotoTyp">呼出元タイプ</param>
    ''' <param name="taisyoSyainKbn">対象者区分</param>
    ''' <param name="bukaCodeFrom">部門コードFrom</param>
    ''' <param name="bukaCodeTo">部門コードTo</param>
    ''' <param name="tsuki">対象年月に対する月次回数</param>
    ''' <param name="kai">対象年月に対する賞与回数</param>
    ''' <param name="santeiKaishiYm">賞与計算時の賞与算定対象期間</param>
    ''' <returns>NkyShainSearchResultData</returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As UserContextData, ByVal actionKbn As Integer,
                            ByVal yobiMotoTyp As String, ByVal taisyoSyainKbn As String, ByVal bukaCodeFrom As String, ByVal bukaCodeTo As String, ByVal tsuki As Integer, ByVal kai As Integer, ByVal santeiKaishiYm As Integer) _
                            As NkyShainSearchResultData
        ' All eight arguments go to Invoke in declared order. Unlike
        ' NkyShahoInfoBusinessLogicGW.GetSanteiData, santeiKaishiYm is an Integer here, so callers
        ' must convert before passing a string year-month.
        Return Me.Invoke(userContext, "GetData", actionKbn, yobiMotoTyp, taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, tsuki, kai, santeiKaishiYm)
    End Function

    ''' <summary>
    ''' 社員情報データを取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function GetShainInfoData(ByVal userContext As UserContextData, ByVal gymDate As String) As DataSet
        ' The business date is forwarded as a string, and the result is an untyped DataSet.
        Return Me.Invoke(userContext, "GetShainInfoData", gymDate)
    End Function

End Class
