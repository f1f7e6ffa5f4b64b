' Text conversion data is read and written through one DAC class. GetData returns what SelectData
' yields, and SetData hands a result object back to DeleteInsertData. A read and a later write
' share only the data the caller carries between them.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data


Public Class NkyTextConvertPickupBusinessLogic
    Inherits BusinessLogicBase
    ''' <summary>
    ''' データの取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>NkyTextConvertResultData</returns>
    ''' <remarks>
    ''' データの取得処理を行います。
    ''' </remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyTextConvertResultData
        Dim dac As New NkyTextConvertResultDac
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>
    ''' データの入力
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">NkyTextConvertResultData</param>
    ''' <remarks>
    ''' データの登録処理を行います。
    ''' </remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyTextConvertResultData)
        Dim dac As New NkyTextConvertResultDac
        ' resultData is forwarded without null checks, and this method returns nothing to the
        ' caller.
        dac.DeleteInsertData(userContext, resultData)
    End Sub
End Class
