' Bonus report data is fetched through a single DAC method from two entry points that differ only
' in the last argument. GetData passes Nothing there, while GetData2 forwards a Hashtable built by
' the caller. Neither method keeps state.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 賞与届(ビュー)Bl
''' </summary>
<ClassVersion("10.1.0")>
Public Class NkyShoyoTodokeBussinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 賞与届(ビュー)の取得
    ''' </summary>
    ''' <returns>NkyShoyoTodokeResultData</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal Kai As String, ByVal ShikyuGetu As String, ByVal SougakuFlg As String, ByVal ShiyoBI As String, ByVal commonInfo As NkyCommonSelectCustomInfo) As NkyShoyoTodokeResultData
        ' Each call gets its own DAC, because the class holds no fields to share.
        Dim dac As New NkyShoyoTodokeResultDac
        ' Nothing fills the paramList slot, so this call matches GetData2 with a null Hashtable.
        Return dac.SelectData(userContext, actionKbn, Kai, ShikyuGetu, SougakuFlg, ShiyoBI, commonInfo, Nothing)
    End Function

    ''' <summary>
    ''' 賞与届(ビュー)の取得2（組合分あり）
    ''' </summary>
    ''' <returns>NkyShoyoTodokeResultData</returns>
    Public Function GetData2(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal Kai As String, ByVal ShikyuGetu As String, ByVal SougakuFlg As String, ByVal ShiyoBI As String, ByVal commonInfo As NkyCommonSelectCustomInfo, ByVal paramList As Hashtable) As NkyShoyoTodokeResultData
        Dim dac As New NkyShoyoTodokeResultDac
        ' paramList is forwarded as is, even when it is Nothing or empty, and its keys are not
        ' inspected here.
        Return dac.SelectData(userContext, actionKbn, Kai, ShikyuGetu, SougakuFlg, ShiyoBI, commonInfo, paramList)
    End Function

End Class
