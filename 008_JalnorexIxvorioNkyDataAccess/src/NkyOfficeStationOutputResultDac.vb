' Fetches office-station output data for one user context. SelectOutputEmployee returns employee
' rows and SelectOutputSalary returns salary or bonus rows. Each one creates an
' NkyOfficeStationOutputDac and calls one of its selects with the context's office ID, client
' internal ID, business date and subsystem version, plus the caller's condition data. It then
' merges the returned rows into a new typed result dataset.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient

''' <summary>
''' 事業所処理結果Dac
''' </summary>
''' <remarks></remarks>
Public Class NkyOfficeStationOutputResultDac

  ''' <summary>
  ''' 社員出力事業所データを抽出する.
  ''' </summary>
  ''' <param name="userContext">ユーザーコンテキストデータ</param>
  ''' <param name="params">事業所処理結果条件データ</param>
  ''' <returns>結果データセット</returns>
  ''' <remarks></remarks>
  Public Function SelectOutputEmployee(ByVal userContext As NkyUserContextData, ByVal params As NkyOfficeStationOutputParamData) As NkyOfficeStationOutputEmployeeResultData
    Dim dac As NkyOfficeStationOutputDac = Nothing
    Try
      Dim result As New NkyOfficeStationOutputEmployeeResultData()
      dac = New NkyOfficeStationOutputDac
      ' The business date is passed as its short date string, which follows the current culture,
      ' with every slash removed. The two skipped optional arguments are left at their defaults.
      result.NkyEmployeeData.Merge(dac.SelectEmployee(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), params, , , userContext.SubSystemVersion))

      Return result
    Finally
      dac = Nothing
    End Try
  End Function

  ''' <summary>
  ''' 給与/賞与データを抽出する.
  ''' </summary>
  ''' <param name="userContext">ユーザーコンテキストデータ</param>
  ''' <param name="params">事業所処理結果条件データ</param>
  ''' <param name="outputKbn">出力区分</param>
  ''' <returns>結果データセット</returns>
  ''' <remarks></remarks>
  Public Function SelectOutputSalary(ByVal userContext As NkyUserContextData, ByVal params As NkyOfficeStationOutputParamData, ByVal outputKbn As String) As NkyOfficeStationOutputSalaryResultData
    Dim dac As NkyOfficeStationOutputDac = Nothing
    Try
      Dim result As New NkyOfficeStationOutputSalaryResultData()
      dac = New NkyOfficeStationOutputDac
      ' Only the exact string "1" selects salary rows. Any other value falls through to the bonus
      ' query.
      If outputKbn = "1" Then
        result.NkySalaryData.Merge(dac.SelectSalary(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), params, , , userContext.SubSystemVersion))
      Else
        result.NkySalaryData.Merge(dac.SelectBonus(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), params, , , userContext.SubSystemVersion))
      End If

      Return result
    Finally
      dac = Nothing
    End Try
  End Function

End Class
