' Builds the employee data for reference output by running one query through NkyShainInfoOutputDac
' and merging the rows into a new NkyShainInfoOutputResultData. SelectData creates the empty
' container and SelectDataShainInfo fills it. The caller's context supplies the office ID, the
' internal ID and the subsystem version.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 参考資料用年調社員情報の取得
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")>
Public Class NkyShainInfoOutputResultDac
    Inherits Framework.DataAccess.DacBase

    ''' <summary>
    ''' DataSet取得
    ''' </summary>
    ''' <param name="GyomuDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData,
                               ByVal GyomuDate As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo) As NkyShainInfoOutputResultData
        Try
            ' 返却用データセット
            Dim resultData As New NkyShainInfoOutputResultData
            ' データ取得
            SelectDataShainInfo(resultData, New NkyShainInfoOutputDac(), GyomuDate, userContext, commonSelectCustomInfo)
            Return resultData

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' データ取得 年末調整対象者一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelectDataShainInfo(ByVal resultData As NkyShainInfoOutputResultData,
                                    ByVal dac As NkyShainInfoOutputDac,
                                    ByVal GyomuDate As String,
                                    ByVal userContext As NkyUserContextData, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo)
        ' Nothing is passed for the connection and transaction arguments. Merge adds the returned
        ' rows to the ShainInfo table, which starts empty because the result object is always new.
        resultData.ShainInfo.Merge(
        dac.SelectShainInfoOutputInfo(userContext.JimushoID,
                                      userContext.Komonsaki.NaibuID,
                                      GyomuDate, commonSelectCustomInfo, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub


End Class
