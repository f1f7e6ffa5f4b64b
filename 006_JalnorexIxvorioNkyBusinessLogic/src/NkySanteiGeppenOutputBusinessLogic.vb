' Provides three read-only lookups for monthly output: result rows for a starting month, basic
' info, and output style settings. Each method makes a new data-access object and passes it the
' office ID, the client's NaibuID and the subsystem version from the login context. It then
' returns the DataSet the object gives back. The two Nothing arguments in each call are passed
' through unchanged. No method opens a connection or transaction itself, and none depends on
' another, so they can be called in any order.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 報酬算定月額出力処理
''' </summary>
<ClassVersion("1.0.0")> Public Class NkySanteiGeppenOutputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "GetData"

    ''' <summary>
    ''' 報酬算定月額情報を取得します
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>報酬算定月額情報</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal initMonth As String) As DataSet

        ' initMonth goes to SelectData as the last argument with no check here, so the caller
        ' decides its format.
        Dim nkyGeppenOutputDac As New NkySanteiGeppenOutputResultDac
        Dim resultDs As DataSet

        '検索の実行
        resultDs = nkyGeppenOutputDac.SelectData(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion, initMonth)

        Return resultDs
    End Function

    ''' <summary>
    ''' 基本情報を取得します
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>基本情報</returns>
    Public Function GetBasicInfoData(ByVal userContext As NkyUserContextData) As DataSet

        Dim nkyBasicInfoDac As New NkyBasicInfoDac
        Dim resultDs As DataSet

        resultDs = nkyBasicInfoDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

        Return resultDs

    End Function

    ''' <summary>
    ''' 文字の出力仕様を取得します
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>文字の出力仕様</returns>
    Public Function GetOutputStyleData(ByVal userContext As NkyUserContextData) As DataSet

        ' The instance here is an NkyOutputStyleDac, so this reads output style rows even though
        ' the variable name matches the basic-info lookup above.
        Dim nkyBasicInfoDac As New NkyOutputStyleDac
        Dim resultDs As DataSet

        resultDs = nkyBasicInfoDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

        Return resultDs

    End Function

#End Region

End Class
