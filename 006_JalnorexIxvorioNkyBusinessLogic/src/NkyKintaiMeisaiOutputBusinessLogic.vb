' Fetches NkyKintaiMeisaiOutputResultData by forwarding initMonth, actionKbn and three optional
' filters to a new NkyKintaiMeisaiOutputResultDac.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersionAttribute("1.0.0")>
Public Class NkyKintaiMeisaiOutputBusinessLogic : Inherits BusinessLogicBase
    ''' <summary>
    ''' 期間毎の勤怠をデータ取得処理
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="initMonth"></param>
    ''' <returns>勤怠期間一覧</returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal initMonth As String, ByVal actionKbn As Integer, Optional ByVal KoyouKbnID As String = Nothing, Optional ByVal tsuki As String = Nothing, Optional ByVal kanriID As String = Nothing) As NkyKintaiMeisaiOutputResultData

        Dim dac As New NkyKintaiMeisaiOutputResultDac()
        ' KoyouKbnID, tsuki and kanriID default to Nothing. Leaving them out passes Nothing to
        ' SelectData, and the DAC decides what Nothing means.
        Return dac.SelectData(userContext, initMonth, actionKbn, KoyouKbnID, tsuki, kanriID)

    End Function

End Class
