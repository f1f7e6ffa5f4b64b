' Unit price data is fetched by passing the caller's month, flag and employment-type values
' straight to a data-access object. No state is kept between calls.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' The class has no fields and one method, so creating it has no side effects.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyTankaOutputBusinessLogic
    Inherits BusinessLogicBase
    ''' <summary>
    ''' 単価データの取得
    ''' </summary>
    ''' <returns>NkyTankaOutputResultData</returns>
    ''' <remarks>
    ''' 単価データの取得処理を行います。
    ''' </remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal initMonth As String, ByVal actionKbn As Integer, ByVal comData As NkyCommonSelectCustomInfo, ByVal kanriId As String, ByVal Tsuki As Integer, ByVal Tkiyohi As String, ByVal koyouKbnID As String, ByVal koyouKbnVal As String) As NkyTankaOutputResultData

        '単価データの取得
        Dim dac As New NkyTankaOutputResultDac

        ' No argument is range-checked before this call, including the integer Tsuki, and
        ' SelectData's result is returned unchanged.
        Return dac.SelectData(userContext, initMonth, actionKbn, comData, kanriId, Tsuki, Tkiyohi, koyouKbnID, koyouKbnVal)

    End Function
End Class
