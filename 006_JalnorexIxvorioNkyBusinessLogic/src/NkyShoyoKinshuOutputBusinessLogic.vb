' Gets result data for a user context and an action code by handing both straight to
' NkyShoyoKinshuOutputResultDac.SelectData and returning its result unchanged. The class keeps no
' fields, so nothing is shared or carried between GetData calls.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 商品勘修送り状等明細ビジネスロジック
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyShoyoKinshuOutputBusinessLogic
    Inherits BusinessLogicBase

#Region "コンストラクタ"

    ''' <summary>
    ''' Nothing needs setting up here, because GetData builds its own data access object on every
    ''' call.
    ''' </summary>
    Public Sub New()

        '何もしない

    End Sub

#End Region

#Region "データ取得処理(GetData)"

    ''' <summary>
    ''' 勘修送り状の情報を取得します
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストオブジェクト</param>
    ''' <param name="actionKbn">処理区分</param>
    ''' <returns>データセット</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                            ByVal actionKbn As Integer) As Data.NkyShoyoKinshuOutputResultData

        'データアクセスオブジェクトの作成
        Dim dac As New DataAccess.NkyShoyoKinshuOutputResultDac

        '勘修送り状メイン
        Dim dt As Data.NkyShoyoKinshuOutputResultData = _
                dac.SelectData(userContext, actionKbn)

        '終了処理
        Return dt

    End Function

#End Region

End Class
