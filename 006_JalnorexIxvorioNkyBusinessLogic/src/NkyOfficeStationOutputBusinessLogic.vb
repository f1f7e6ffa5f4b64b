' Both methods hand the caller's user context and parameter object to
' NkyOfficeStationOutputResultDac and return its result set unchanged. GetReportDataSalary also
' forwards an output type code. No state is kept between calls.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 役場提出データ作成処理(給与支払報告書)のビジネスロジック
''' </summary>
Public Class NkyOfficeStationOutputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region " パブリックメソッド "

    ''' <summary>
    ''' 給与支払報告書(総括表)のデータ取得処理を呼び出します。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト情報</param>
    ''' <returns>給与支払報告書(総括表)データセット</returns>
    Public Function GetReportDataEmployee(ByVal userContext As NkyUserContextData, ByVal params As NkyOfficeStationOutputParamData) As NkyOfficeStationOutputEmployeeResultData

        Dim dac As NkyOfficeStationOutputResultDac

        Try
            'データアクセスクラスの呼び出し
            dac = New NkyOfficeStationOutputResultDac

            ' Returning from inside Try still runs the Finally block, which drops the access
            ' object reference.
            Return dac.SelectOutputEmployee(userContext, params)

        Catch ex As Exception
            ' The catch adds no handling of its own, and the exception goes on to the caller.
            Throw ex
        Finally
            dac = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 給与支払報告書(個人別明細書)のデータ取得処理を呼び出します。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト情報</param>
    ''' <param name="outputKbn">出力対象区分</param>
    ''' <returns>給与支払報告書(個人別明細書)データセット</returns>
    Public Function GetReportDataSalary(ByVal userContext As NkyUserContextData, ByVal params As NkyOfficeStationOutputParamData, ByVal outputKbn As String) As NkyOfficeStationOutputSalaryResultData

        Dim dac As NkyOfficeStationOutputResultDac

        Try
            'データアクセスクラスの呼び出し
            dac = New NkyOfficeStationOutputResultDac

            ' outputKbn is passed through unchecked, so any value the caller gives reaches
            ' SelectOutputSalary as is.
            Return dac.SelectOutputSalary(userContext, params, outputKbn)

        Catch ex As Exception
            Throw ex
        Finally
            dac = Nothing
        End Try

    End Function

#End Region

End Class
