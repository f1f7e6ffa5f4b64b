' Reads and saves the data set for a labor insurance declaration and results entry screen through
' NkyRodoHokenResultDac, with no logic between the screen and the access class.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 労働保険申告・実績入力画面のビジネスロジッククラス
''' </summary>
<ClassVersion("1.5.0")> _
Public Class NkyRodoHokenBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "パブリックメソッド"
    ''' <summary>
    ''' データを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyRodoHokenResultData
        Dim dac As New NkyRodoHokenResultDac
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>
    ''' データを更新する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">労働保険申告・実績入力データセット</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyRodoHokenResultData)
        Dim dac As New NkyRodoHokenResultDac
        ' Each save builds a new access object and hands over the whole result set in one call.
        dac.DeleteInsertData(userContext, resultData)
    End Sub

#End Region

End Class
