' Both methods hand their work to NkyGensenOutputResultDac and keep nothing between calls, because
' each call creates its own data-access object. GetData returns the result object that the DAC
' builds from the user context. SetPrintSettingData passes the user context and the basic-info
' data through for storing and returns nothing to the caller.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyGensenOutputBusinessLogic : Inherits BusinessLogicBase


    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyGensenOutputResultData

        Dim dac As New NkyGensenOutputResultDac()
        Return dac.SelectData(userContext)

    End Function

    ''' <summary>
    ''' 帳票出力設定の変更を行う
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト情報</param>
    ''' <param name="basicInfoData">基本情報データ</param>
    ''' <remarks></remarks>
    Public Sub SetPrintSettingData(ByVal userContext As NkyUserContextData, ByVal basicInfoData As NkyBasicInfoData)
        '登録処理
        Dim dac As New NkyGensenOutputResultDac()
        dac.SetPrintSettingData(userContext, basicInfoData)
    End Sub


End Class
