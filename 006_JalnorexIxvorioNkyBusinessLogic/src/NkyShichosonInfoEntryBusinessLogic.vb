' Reads and saves the municipality information input data. GetData returns the result data set for
' the context, and SetData passes an edited set back to DeleteInsertData on the same data access
' class.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 市町村情報入力ビジネスロジック
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersion("1.0.0")> _
Public Class NkyShichosonInfoEntryBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ取得メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyShichosonInfoEntryResultData
        Dim shichosonInfoEntryResults As New DataAccess.NkyShichosonInfoEntryResultDac
        Dim resultData As NkyShichosonInfoEntryResultData
        resultData = shichosonInfoEntryResults.SelectData(userContext)
        Return resultData
    End Function

    ''' <summary>
    ''' 更新メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">市町村情報入力結果データ</param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShichosonInfoEntryResultData)
        Dim targetDac As New DataAccess.NkyShichosonInfoEntryResultDac
        ' No row is validated or changed here; the set goes to DeleteInsertData exactly as the
        ' caller passes it.
        targetDac.DeleteInsertData(userContext, resultData)
    End Sub
End Class
