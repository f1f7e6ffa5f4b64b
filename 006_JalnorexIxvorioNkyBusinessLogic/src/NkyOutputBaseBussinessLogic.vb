' Fetches the result data set for an output-area search screen by calling NkyOutputBaseResultDac
' once and returning its result unchanged, keeping no state.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyOutputBaseBussinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "publicメソッド"
    ''' <summary>
    ''' データを取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>出力エリア検索画面データセット</returns>
    ''' <remarks>データ取得時にコミットを行います。</remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyOutputBaseResultData

        ''表示するデータを詰める
        ''データアクセスクラスを呼び出し
        Dim dac As New NkyOutputBaseResultDac

        ' Whatever SelectData returns or throws reaches the caller without change.
        Return dac.SelectData(userContext)
    End Function

#End Region


End Class
