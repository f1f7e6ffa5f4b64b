' Fetches output data for one processing kind by handing the login context and that kind to
' NkyRodoHokenOutputResultDac.SelectData, and returns whatever it gives back unchanged.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 労働保険料出力情報取得クラス
''' </summary>
<ClassVersion("1.0.0")> Public Class NkyRodoHokenOutputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "GetData"
    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <param name="actionkbn">処理区分(1.給与見込、2.給与実績、3.賞与見込、4.賞与実績) </param>
    ''' <returns>労働保険料出力情報</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionkbn As Integer) As NkyRodoHokenOutputResultData

        ' A new data-access object is made on each call, so no state is kept between calls.
        ' actionkbn is passed on without a check, so values outside 1 to 4 reach SelectData as
        ' given.
        Dim NkyRodoHokenOutputResultDac As New NkyRodoHokenOutputResultDac
        Dim ResultData As NkyRodoHokenOutputResultData
        '検索の実行
        ResultData = NkyRodoHokenOutputResultDac.SelectData(userContext, actionkbn)

        '結果を返却
        Return ResultData

    End Function

#End Region

End Class
