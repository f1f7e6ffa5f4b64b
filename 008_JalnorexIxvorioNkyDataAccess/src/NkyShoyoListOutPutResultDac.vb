' Assembles the data for the bonus list output screen into a single result dataset, choosing what
' to load from the ActionKbn entry of the parameter table. Each branch creates the needed DACs and
' merges their results into the matching dataset inside NkyShoyoListOutPutResultData. Table DACs
' are matched by their TypeDataSetId; print data and bonus detail go into dedicated members. Every
' call passes no connection, so each DAC query runs independently of the others. The office,
' NaibuID, fiscal-year start and subsystem version all come from the user context.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("1.4.0")> _
Public Class NkyShoyoListOutPutResultDac
    Inherits DacBase

    ''' <summary>
    ''' 日付書式
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' パラメータキー（処理区分）
    ''' </summary>
    Private Const ACTIONKBN As String = "ActionKbn"

    ''' <summary>
    ''' パラメータキー（月）
    ''' </summary>
    Private Const TSUKI As String = "Tsuki"


    ''' <summary>
    ''' パラメータキー（回）
    ''' </summary>
    Private Const KAI As String = "Kai"


    ''' <summary>
    ''' 共通項目
    ''' </summary>
    ''' <returns>NkyShoyoListOutPutResultData</returns>
    ''' <remarks>実行時にエラーが発生した場合、ExceptionをThrowするので、  
    ''' 呼出元で捕捉してください。</remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal paramList As Hashtable, Optional ByVal nkyCommonSelectCustomInfo As NkyShoyoListOutputCustomInfo = Nothing) As NkyShoyoListOutPutResultData
        Try
            '結果データセットの生成
            Dim resultData As New NkyShoyoListOutPutResultData

            Dim actionKbn As Integer = NullReplace.NInt(paramList(NkyShoyoListOutPutResultDac.ACTIONKBN))

            ' An action code matching no case loads nothing and returns the empty result dataset.
            Select Case actionKbn
                ' Loads the payment-date history and output-style history valid at the start of
                ' the fiscal year.
                Case ShoyoListOutPutFrame.PrevSearch
                    Me.SelectDataEachHistory(resultData, New NkyShoyoShikyubiHistoryDac, userContext)
                    Me.SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac, userContext)

                ' Loads the full, undated payment, deduction and other item masters for the
                ' office.
                Case ShoyoListOutPutFrame.Status
                    Me.SelectDataEach(resultData, New NkyShoyoShikyuDac, userContext)
                    Me.SelectDataEach(resultData, New NkyShoyoKojoDac, userContext)
                    Me.SelectDataEach(resultData, New NkyShoyoSonotaDac, userContext)

                ' Reloads only the payment-date history, the same way as PrevSearch.
                Case ShoyoListOutPutFrame.AfterToroku
                    Me.SelectDataEachHistory(resultData, New NkyShoyoShikyubiHistoryDac, userContext)

                Case ShoyoListOutPutFrame.Print
                    Me.SelectDataPrint(resultData, paramList, nkyCommonSelectCustomInfo, New NkyShoyoListOutputDac, userContext)

                Case ShoyoListOutPutFrame.ShowMeisai
                    Me.SelectDataShoyoMeisai(resultData, paramList, New NkyShoyoMeisaiDac, userContext)


            End Select

            Return resultData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 共通項目
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoListOutPutResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' Looks up the result dataset whose ID equals the DAC's TypeDataSetId and merges the DAC's
        ' rows into it. The result dataset must contain a dataset with that ID.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 共通項目
    ''' </summary>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyShoyoListOutPutResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' Like SelectDataEach, but passes the fiscal-year start formatted as yyyyMMdd as the
        ' reference date, so only history rows whose period contains it are merged.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.Komonsaki.FromJigyoNendo, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 社員情報取得処理のメイン
    ''' </summary>
    Private Sub SelectDataPrint(ByVal resultData As NkyShoyoListOutPutResultData, ByVal MyList As Hashtable, ByVal nkyCommonSelectCustomInfo As NkyShoyoListOutputCustomInfo, ByVal dac As NkyShoyoListOutputDac, ByVal userContext As NkyUserContextData)
        ' The custom info object is passed straight through to the print DAC, which reads its
        ' range fields without checking it for null.
        resultData.ShoyoInfoDataForPrint.Merge(dac.SelectPrintData(userContext.JimushoID, userContext.Komonsaki.NaibuID, MyList, nkyCommonSelectCustomInfo, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub


    ''' <summary>
    ''' 社員情報取得処理のメイン
    ''' </summary>
    Private Sub SelectDataShoyoMeisai(ByVal resultData As NkyShoyoListOutPutResultData, ByVal paramList As Hashtable, ByVal dac As NkyShoyoMeisaiDac, ByVal userContext As NkyUserContextData)
        ' The round comes from the Kai entry via CInt; a missing entry becomes 0. The third
        ' argument is a fixed 0.
        resultData.NkyShoyoMeisaiData.Merge(dac.SelectInfo4(userContext.JimushoID, userContext.Komonsaki.NaibuID, 0, CInt(paramList(NkyShoyoListOutPutResultDac.KAI)), Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

End Class
