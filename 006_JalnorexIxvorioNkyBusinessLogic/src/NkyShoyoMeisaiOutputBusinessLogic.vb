' Bonus statement data is fetched by passing every caller-supplied filter unchanged to a
' data-access object and returning its result. The class has no fields, so each call is
' independent and needs no earlier setup.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 賞与明細Bl
''' </summary>
<ClassVersion("10.0.0")>
Public Class NkyShoyoMeisaiOutputBusinessLogic
    Inherits BusinessLogicBase
    ''' <summary>
    ''' 賞与明細(ビュー)の取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>NkyShoyoMeisaiOutputResultData</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal SubTitle As String, ByVal Kai As String, ByVal KobetuSikyubiFrom As String, ByVal KobetuSikyubiTo As String, ByVal KoyouKbnID As String, ByVal CommonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal cloudKyuyoOutputKbn As String) As NkyShoyoMeisaiOutputResultData

        ' A new DAC is built for each call, so nothing carries over between calls.
        Dim dac As New NkyShoyoMeisaiOutputResultDac

        ' Arguments keep their incoming order, and none are checked or defaulted here, so empty or
        ' null values reach the DAC as given.
        Return dac.SelectData(userContext, actionKbn, SubTitle, Kai, KobetuSikyubiFrom, KobetuSikyubiTo, KoyouKbnID, CommonSelectCustomInfo, cloudKyuyoOutputKbn)

    End Function
End Class
