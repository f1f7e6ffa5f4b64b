' Passes a settings screen's result data set straight to and from NkyNenchoRendoSettingResultDac.
' GetData reads it for the user context, while SetData and SetRendoData write it back through two
' different delete-and-insert calls. GetNkyNenchoAutoRendoKbn reads one flag from a separate
' access class. Each method builds a fresh access object, so no state is shared between calls.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 年調年末調整パラメータ情報登録画面のビジネスロジッククラス
''' </summary>
Public Class NkyNenchoRendoSettingBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region " パブリックメソッド "

    ''' <summary>
    ''' データを取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>年調年末調整パラメータ情報登録用データセット</returns>
    ''' <remarks>年調年末調整パラメータ情報登録用データセットを返します。</remarks>
    Public Function GetData(ByVal userContext As UserContextData) As NkyNenchoRendoSettingResultData

        Dim rdData As NkyNenchoRendoSettingResultData
        Dim dac As New NkyNenchoRendoSettingResultDac
        rdData = dac.SelectData(userContext)

        Return rdData
    End Function

    ''' <summary>
    ''' データを更新します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">年調年末調整パラメータ情報登録用データセット</param>
    ''' <remarks>データ更新時にコミットを行います。</remarks>
    Public Sub SetData(ByVal userContext As UserContextData, ByVal resultData As NkyNenchoRendoSettingResultData)


        Dim dac As New NkyNenchoRendoSettingResultDac
        dac.DeleteInsertData(userContext, resultData)

    End Sub

    ''' <summary>
    ''' データを更新します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">年調年末調整パラメータ情報登録用データセット</param>
    ''' <remarks>データ更新時にコミットを行います。</remarks>
    Public Sub SetRendoData(ByVal userContext As UserContextData, ByVal resultData As NkyNenchoRendoSettingResultData)


        Dim dac As New NkyNenchoRendoSettingResultDac
        ' Same as SetData except that it calls DeleteInsertData2, so the caller chooses the write
        ' path by choosing the method.
        dac.DeleteInsertData2(userContext, resultData)

    End Sub

    Public Function GetNkyNenchoAutoRendoKbn(ByVal userContext As UserContextData) As Boolean

        ' The flag is keyed by the office ID and the client's internal ID. If userContext or its
        ' Komonsaki is missing, the member access throws before any query runs.
        Return New CmmKomonsakiRendoInfoDac().GetNkyNenchoAutoRendoKbn(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

    End Function

#End Region

End Class
