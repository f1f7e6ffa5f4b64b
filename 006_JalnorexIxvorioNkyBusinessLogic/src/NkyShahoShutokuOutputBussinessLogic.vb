' Fetches output data by forwarding the login context, an action kind, common selection info, a
' submission date, a date range and a sort flag to NkyShahoShutokuOutputResultDac.SelectData. It
' returns the result unchanged, with no connection or transaction handling of its own.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersion("1.0.0")> Public Class NkyShahoShutokuOutputBussinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "Public Method"

    '''<summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>訂正届データ</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, _
                            ByVal commonInfo As NkyCommonSelectCustomInfo, ByVal dteTeishutsuBi As String, ByVal dteShikakuBiFrom As String, _
                            ByVal dteShikakuBiTo As String, ByVal sort As Boolean _
                            ) As NkyShahoShutokuOutputResultData
        '内容の抽出
        Dim shahoShutokuDac As New NkyShahoShutokuOutputResultDac
        Dim resultData As NkyShahoShutokuOutputResultData

        ' The three dates arrive as strings and are not parsed or checked here, and sort is passed
        ' through as a Boolean with no ordering applied in this class.
        resultData = shahoShutokuDac.SelectData(userContext, actionKbn, commonInfo, _
                                                 dteTeishutsuBi, _
                                                 dteShikakuBiFrom, dteShikakuBiTo, sort)

        Return resultData
    End Function

#End Region

End Class
