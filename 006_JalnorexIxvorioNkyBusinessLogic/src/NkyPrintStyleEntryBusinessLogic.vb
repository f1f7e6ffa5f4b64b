' Reads and saves the data set for a print style entry screen, both through
' NkyPrintStyleEntryResultDac. Each method makes its own access object, so a read and a later save
' share no state.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyPrintStyleEntryBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "publicメソッド"
    ''' <summary>
    ''' データを取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>事業所選択画面データセット</returns>
    ''' <remarks>データ取得時にコミットを行います。</remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyPrintStyleEntryResultData

        '表示するデータを詰める
        'データアクセスクラスを呼び出し
        Dim dac As New NkyPrintStyleEntryResultDac

        Return dac.SelectData(userContext)
    End Function



    '''<summary>
    ''' データを更新する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">印刷様式登録画面データセット</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyPrintStyleEntryResultData)
        Dim dac As New NkyPrintStyleEntryResultDac
        ' resultData is passed through unchecked, so any validation is left to the caller or the
        ' access class.
        dac.DeleteInsertData(userContext, resultData)
    End Sub

#End Region

End Class
