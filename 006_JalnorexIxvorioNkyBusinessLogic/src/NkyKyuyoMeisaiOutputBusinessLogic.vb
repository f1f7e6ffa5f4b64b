' Passes read requests straight through to data-access classes and returns their results
' unchanged. GetData forwards every filter argument to NkyKyuyoMeisaiOutputResultDac.SelectData.
' GetCmmKomonsakiValueData reads by the user's IDs. No state is kept between calls.
Option Explicit On
Option Strict On
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 給与明細書出力
''' </summary>
''' <remarks>給与明細書出力処理のビジネスロジック。</remarks>
<ClassVersion("10.0.1")> _
Public Class NkyKyuyoMeisaiOutputBusinessLogic
    Inherits BusinessLogicBase

    Public Function GetData(ByVal userContext As NkyUserContextData,
                                ByVal initMonth As String, ByVal actionKbn As Integer, ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo,
                               ByVal Tsuki As String, ByVal SikyuubiFrom As String, ByVal SikyuubiTo As String, ByVal KoyouKbnID As String, ByVal cloudKyuyoOutputKbn As String) As NkyKyuyoMeisaiOutputResultData

        Dim dac As New NkyKyuyoMeisaiOutputResultDac

        ' The arguments reach SelectData in the order they were received; no check or default is
        ' applied here.
        Dim resultData As NkyKyuyoMeisaiOutputResultData = dac.SelectData(userContext, initMonth, actionKbn, nkyCommonSelectCustomInfo _
                                                                          , Tsuki, SikyuubiFrom, SikyuubiTo, KoyouKbnID, cloudKyuyoOutputKbn)

        Return resultData

    End Function

    Public Function GetCmmKomonsakiValueData(ByVal userContext As UserContextData) As DataSet

        Dim dac As New CmmKomonsakiValueDac
        ' Both IDs come from the user context, so a user context whose Komonsaki is Nothing throws
        ' before the query runs.
        Return dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

    End Function
End Class
