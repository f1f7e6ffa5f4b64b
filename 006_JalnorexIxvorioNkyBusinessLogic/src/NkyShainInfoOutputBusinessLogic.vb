' Fetches the employee list data for printing in one call to the output result data access class,
' passing the business date string and the common selection settings through unchanged.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社員情報一覧作成ビジネスロジック
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersion("1.0.0")> _
Public Class NkyShainInfoOutputBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 印刷データ取得
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal GyomuDate As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo) As NkyShainInfoOutputResultData
        ' A new data access object is made on each call, so no state carries over between calls.
        Dim targetDac As New DataAccess.NkyShainInfoOutputResultDac
        Dim resultData As NkyShainInfoOutputResultData
        resultData = targetDac.SelectData(userContext, GyomuDate, commonSelectCustomInfo)
        Return resultData
    End Function
End Class
