' Reads and saves the municipality print data. GetData fetches the result data set for the
' context, and SetData hands an edited set to DeleteInsertData on the same data access class.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 市町村印刷ビジネスロジック
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersion("1.0.0")> _
Public Class NkyShichosonInyoBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ取得メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyShichosonInyoResultData
        Dim targetDac As New DataAccess.NkyShichosonInyoResultDac
        Dim resultData As NkyShichosonInyoResultData
        resultData = targetDac.SelectData(userContext)
        Return resultData
    End Function

    ''' <summary>
    ''' 更新メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">市町村印刷結果データ</param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShichosonInyoResultData)
        Dim targetDac As New DataAccess.NkyShichosonInyoResultDac
        ' The result data set is written back as given, with no row checked or altered first.
        targetDac.DeleteInsertData(userContext, resultData)
    End Sub
End Class
