' Serves the joining-date output screen by sending each request type to a different data-access
' object. Every result is merged into one NkyShahoShutokuOutputResultData. actionKbn 1, 4 and 5
' query history DACs using the business date. actionKbn 3 queries a non-history DAC. actionKbn 2
' is the print path, which calls one of two NkyShahoShutokuOutputDac queries depending on whether
' any joining-date bound is given. All paths take the office ID, internal ID and subsystem version
' from userContext.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
''' <summary>
''' NkyShahoShutokuOutputResultDacを表すクラスです。
''' </summary>
''' <remarks>
''' NkyShahoShutokuOutputResultDacデータアクセスオブジェクト
''' </remarks>
<ClassVersionAttribute("1.0.13")> _
Public Class NkyShahoShutokuOutputResultDac
    Inherits DacBase
    ''' <summary>
    ''' This format turns userContext.GyomuDate into the eight-character string passed to the
    ''' history and print queries.
    ''' </summary>
    Const STR_FORMATYMD As String = "yyyyMMdd"

    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, _
       ByVal commonInfo As NkyCommonSelectCustomInfo, ByVal dteTeishutsuBi As String, _
       ByVal dteShikakuBiFrom As String, ByVal dteShikakuBiTo As String, _
       ByVal sort As Boolean) As NkyShahoShutokuOutputResultData
        Try
            Dim resultData As New NkyShahoShutokuOutputResultData
            ' Any actionKbn other than 1 to 5 matches no case, so an empty resultData is returned.
            Select Case actionKbn
                Case 1
                    SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac, userContext)
                Case 2 'PRINT用
                    SelectDataPrint(resultData, New NkyShahoShutokuOutputDac, commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo, _
                        userContext, sort)
                Case 3
                    SelectDataEach(resultData, New CmmKomonsakiInfoDac, userContext)
                Case 4
                    SelectDataEachHistory(resultData, New NkyJigyoshoHistoryDac, userContext)
                Case 5
                    SelectDataEachHistory(resultData, New NkyHokenHistoryDac, userContext)
            End Select
            Return resultData
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="resultData">NkyShahoShutokuOutputResultData</param>
    ''' <param name="dac">INkyDac</param>
    ''' <param name="userContext">NkyUserContextData</param>
    ''' <remarks>データ取得を行う</remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShahoShutokuOutputResultData, _
      ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)

        ' FindDataset is looked up by the DAC's TypeDataSetId, so each DAC's rows land in that
        ' DAC's own dataset inside resultData. Merge adds the rows to whatever that dataset
        ' already holds.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
                            dac.SelectInfo(userContext.JimushoID, _
                              userContext.Komonsaki.NaibuID, _
                              Nothing, Nothing, _
                             userContext.SubSystemVersion))

    End Sub
    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="resultData">NkyShahoShutokuOutputResultData</param>
    ''' <param name="dac">INkyHistoryDac</param>
    ''' <param name="userContext">NkyUserContextData</param>
    ''' <remarks>データ取得を行う</remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyShahoShutokuOutputResultData, _
      ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)

        ' The only difference from SelectDataEach is the third argument: the business date as a
        ' yyyyMMdd string, placed before the two Nothing arguments.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
                            dac.SelectInfo(userContext.JimushoID, _
                              userContext.Komonsaki.NaibuID, _
                              Format(userContext.GyomuDate, STR_FORMATYMD), _
                              Nothing, Nothing, _
                             userContext.SubSystemVersion))

    End Sub
    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="resultData">NkyShahoShutokuOutputResultData</param>
    ''' <param name="dac">NkyShahoShutokuOutputDac</param>
    ''' <param name="commonInfo">共通情報</param>
    ''' <param name="dteTeishutsuBi">資格取得提出日</param>
    ''' <param name="dteShikakuBiFrom">資格取得日(From)</param>
    ''' <param name="dteShikakuBiTo">資格取得日(To)</param>
    ''' <param name="userContext">NkyUserContextData</param>
    ''' <param name="sort">文書にソートする内容を作成する</param>
    ''' <remarks>データ取得を行う(印刷)</remarks>
    Private Sub SelectDataPrint(ByVal resultData As NkyShahoShutokuOutputResultData, _
      ByVal dac As NkyShahoShutokuOutputDac, ByVal commonInfo As NkyCommonSelectCustomInfo, _
      ByVal dteTeishutsuBi As String, _
      ByVal dteShikakuBiFrom As String, _
      ByVal dteShikakuBiTo As String, _
      ByVal userContext As NkyUserContextData, _
      ByVal sort As Boolean)
        Dim shahoShutokuOutputDataAs As DataSet

        ' The condition here and the one at the next If are exact complements. Exactly one of
        ' SelectInfo9 or SelectInfo12 runs: SelectInfo9 when either joining-date bound is
        ' non-blank after NStr and TrimEnd, SelectInfo12 when both are blank.
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd()) OrElse _
           Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd()) Then
            shahoShutokuOutputDataAs = dac.SelectInfo9(Format(userContext.GyomuDate, STR_FORMATYMD), userContext.JimushoID, _
                                userContext.Komonsaki.NaibuID, commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo, _
                                sort, Nothing, _
                                Nothing, _
                                userContext.SubSystemVersion)
            ' Both branches merge into the same NkyShahoShutokuOutputDataForPrint. Because only
            ' one branch runs, its contents come from a single query.
            resultData.NkyShahoShutokuOutputDataForPrint.Merge(shahoShutokuOutputDataAs)

        End If

        If String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd()) AndAlso _
           String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd()) Then

            ' SelectInfo12 still receives the blank date arguments, along with the same other
            ' arguments as SelectInfo9.
            shahoShutokuOutputDataAs = dac.SelectInfo12(Format(userContext.GyomuDate, STR_FORMATYMD), userContext.JimushoID, _
                                userContext.Komonsaki.NaibuID, commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo, _
                                sort, Nothing, _
                                Nothing, _
                                userContext.SubSystemVersion)
            resultData.NkyShahoShutokuOutputDataForPrint.Merge(shahoShutokuOutputDataAs)
        End If

    End Sub
End Class
