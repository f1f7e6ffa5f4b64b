' Reads and saves output data through NkySanteiOutputResultDac. GetData passes the login context
' and an action kind to SelectData. SetData hands an NkySanteiOutputResultData, the same type
' GetData returns, to DeleteInsertData. Neither method manages a connection, a transaction or
' error handling itself.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 算定出力情報取得クラス
''' </summary>
<ClassVersion("1.0.0")> Public Class NkySanteiOutputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "GetData"
    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <param name="actionKbn">処理区分 t30 or t100</param>
    ''' <returns>算定出力情報</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer) As NkySanteiOutputResultData

        ' actionKbn is forwarded without a check, and a new data-access object is made on each
        ' call.
        Dim nkySanteiOutputResultDac As New NkySanteiOutputResultDac
        Dim resultData As NkySanteiOutputResultData
        '検索の実行
        resultData = nkySanteiOutputResultDac.SelectData(userContext, actionKbn)

        '結果を返却
        Return resultData

    End Function

#End Region

#Region "SetData"
    ''' <summary>
    ''' データ登録処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <param name="resultData">算定出力情報</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkySanteiOutputResultData)
        ' Nothing here catches exceptions, so any failure in DeleteInsertData reaches the caller
        ' unchanged.
        Dim nkySanteiOutputResultDac As New NkySanteiOutputResultDac

        nkySanteiOutputResultDac.DeleteInsertData(userContext, resultData)

    End Sub

#End Region

End Class
