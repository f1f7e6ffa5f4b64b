' Fetches the employment interview output rows for the current user by running
' NkyKoyoMenjoOutputDac's query and merging its DataSet into the result's
' KoyoMenjoOutputDataForPrint. Any exception during the fetch is rethrown as a Pap05DBException,
' with the original as its inner exception.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' I.雇用面談対象者出力Dac
''' </summary>
<ClassVersion("10.1.0")> _
Public Class NkyKoyoMenjoOutputResultDac
    Inherits DacBase

#Region "定数"
    ''' <summary>
    ''' 年月日設定用
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
#End Region

#Region "Select"
    ''' <summary>
    ''' データの取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>結果データクラス</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyKoyoMenjoOutputResultData
        Try
            Dim resultData As New NkyKoyoMenjoOutputResultData
            SelectDataPrint(resultData, New NkyKoyoMenjoOutputDac(), userContext)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' 帳票データの取得
    ''' </summary>
    ''' <param name="resultData">結果クラス</param>
    ''' <param name="dac">DAC</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataPrint(ByVal resultData As NkyKoyoMenjoOutputResultData, ByVal dac As NkyKoyoMenjoOutputDac, ByVal userContext As NkyUserContextData)
        ' The business date is formatted as yyyyMMdd to match the string the query compares with
        ' its StartYmd and EndYmd columns. No connection or transaction is passed, so the query
        ' takes the connection-less ExecSelect path.
        resultData.KoyoMenjoOutputDataForPrint.Merge(dac.SelectKoyoMenjoOutputInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToString(STR_FORMATYMD), , , userContext.SubSystemVersion))
    End Sub

#End Region
End Class
