' Reads data through NkyShahoInfoResultDac in two ways. GetData passes only the login context to
' SelectData. GetSanteiData also passes a start year-month string to SelectSanteiData. Both make a
' new data-access object per call and return its result unchanged, with no connection or
' transaction handling here.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 報酬情報取得クラス
''' </summary>
<ClassVersion("1.0.0")> Public Class NkyShahoInfoBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "GetData"
    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>新規候補取得情報</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyShahoInfoResultData

        ' A new data-access object per call means nothing is shared between requests.
        Dim shahoInfoResultDac As New NkyShahoInfoResultDac
        Dim resultData As NkyShahoInfoResultData
        '検索の実行
        resultData = shahoInfoResultDac.SelectData(userContext)

        '結果を返却
        Return resultData

    End Function

    ''' <summary>
    ''' データ取得処理（算定情報）
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>新規候補取得情報</returns>
    Public Function GetSanteiData(ByVal userContext As NkyUserContextData, ByVal santeiKaishiYm As String) As NkyShahoInfoResultData

        ' santeiKaishiYm is forwarded as given, and this class does not check its format or
        ' whether it is empty.
        Dim shahoInfoResultDac As New NkyShahoInfoResultDac
        Dim resultData As NkyShahoInfoResultData
        '検索の実行
        resultData = shahoInfoResultDac.SelectSanteiData(userContext, santeiKaishiYm)

        '結果を返却
        Return resultData

    End Function

#End Region

#Region "SetData"
    ''' <summary>
    ''' データ登録処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <param name="resultData">新規候補取得情報</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShahoInfoResultData)

        Return

    End Sub
#End Region

End Class
