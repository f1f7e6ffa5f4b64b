' Reads and rewrites department and section data for the office ID and internal ID carried in the
' user context. SelectData fills one NkyBukaResultData: it merges a master query, then a history
' query keyed by the business date, into the datasets each DAC names through TypeDataSetId, and
' then attaches headcounts per code. DeleteInsertData opens its own connection and transaction. It
' replaces the history rows for the business date from the result's dataset, then updates employee
' records for the changed codes, and commits only when both steps succeed.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 部課情報Dac
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.1.0")>
Public Class NkyBukaResultDac
    Inherits DacBase

#Region "定数"

    ''' <summary>
    ''' Pattern handed to Format for the business date, producing the eight-digit year, month and
    ''' day string that the history DAC receives as its date key in both the select and the delete.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#End Region

#Region "メソッド"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub


#Region "照会"

    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectData(userContext As NkyUserContextData) _
            As NkyBukaResultData
        Try
            ' A new result object per call; the helpers below write into datasets it already
            ' holds, found by each DAC's TypeDataSetId, rather than replacing them.
            Dim result As New NkyBukaResultData

            'マスタ
            SelectDataEach(result, New CmmKomonsakiBumonInfoDac, userContext)

            '現翼賛情報・過去翼賛情報
            SelectDataEachHistory(result, New NkyBukaHistoryDac, userContext)

            '対象年度時点の部課コード毎の所属人数を取得
            result.ShainCount = New NkyShainInfoDac() _
                               .SelectShainCountInfo(userContext.JimushoID _
                                                   , userContext.Komonsaki.NaibuID _
                                                   )

            Return result

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' マスタデータ取得処理
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(resultData As NkyBukaResultData _
                              , dac As INkyDac _
                              , userContext As NkyUserContextData)

        With userContext
            ' Merge folds the queried rows into the dataset already inside the result instead of
            ' swapping the instance, so the typed schema the result was built with is kept.
            resultData.FindDataset(dac.TypeDataSetId) _
                      .Merge(dac.SelectInfo(.JimushoID _
                                            , userContext.Komonsaki.NaibuID _
                                            , DataVersion:=.SubSystemVersion))
        End With

    End Sub


    ''' <summary>
    ''' データベース（履歴）選択処理
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(resultData As NkyBukaResultData _
                              , dac As INkyHistoryDac _
                               , userContext As NkyUserContextData)

        With userContext
            ' Same as the master read, plus the business date formatted with STR_FORMATYMD as the
            ' extra key that the history interface's SelectInfo takes.
            resultData.FindDataset(dac.TypeDataSetId) _
                      .Merge(dac.SelectInfo(.JimushoID _
                                            , userContext.Komonsaki.NaibuID _
                                            , Format(.GyomuDate, STR_FORMATYMD) _
                                            , DataVersion:=.SubSystemVersion))
        End With

    End Sub


#End Region

#Region "更新"
    ''' <summary> 勤務不要判定結果画面のデータを全データ削除後、インサート </summary>
    ''' <param name="nkyBukaInyoResult"></param>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(userContext As NkyUserContextData _
                                     , nkyBukaInyoResult As NkyBukaResultData) _
                        As INkyDac

        Dim con As SqlClient.SqlConnection = Nothing
        Try
            ' The connection is created here rather than taken from a caller, so the history
            ' rewrite and the employee update below share one transaction that this method owns.
            con = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlClient.SqlTransaction = con.BeginTransaction()

            Try

                '履歴
                DeleteInsertDataEach(nkyBukaInyoResult, New NkyBukaHistoryDac, userContext, con, trans)

                ' 部課コードが履歴に存在しない在籍者があれば、念頭対象区分をOFFにする
                Dim shainDac = New NkyShainInfoDac
                ' Runs in the same transaction as the history rewrite, so if this throws, the
                ' rollback below also undoes the deleted and reinserted history rows.
                shainDac.UpdateNenchoRendoTaishoKbnByBukaCode(userContext.JimushoID _
                                                              , userContext.Komonsaki.NaibuID _
                                                              , nkyBukaInyoResult.ChangedBukaCodeList _
                                                              , con,
                                                              trans, userContext.SubSystemVersion,
                                                              userContext.User.UserID)

                trans.Commit()

            Catch ex As Exception
                trans.Rollback()
                Throw ex
            Finally
                If con IsNot Nothing Then
                    ' Close runs on every path through the inner block; the outer Finally then
                    ' disposes, and it alone covers a failure in Create, Open or BeginTransaction,
                    ' where con may still be Nothing.
                    con.Close()
                End If
            End Try

        Catch ex As SqlClient.SqlException
            Throw ex
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Function

    ''' <summary>
    ''' データベース更新(削除/追加)共通処理
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(resultData As NkyBukaResultData _
                                   , dac As INkyHistoryDac _
                                   , userContext As NkyUserContextData _
                                   , con As SqlConnection _
                                   , trans As SqlTransaction)

        Dim dataset As System.Data.DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' With no matching dataset the method returns before deleting, so the stored history for
        ' that date is left as it is rather than cleared with nothing to reinsert.
        If dataset Is Nothing Then
            Exit Sub
        End If

        With userContext
            ' Delete comes before insert on the same transaction, so the date's old rows are gone
            ' before the dataset is written back, and a failed insert rolls back the delete too.
            dac.DeleteInfo(.JimushoID _
                           , userContext.Komonsaki.NaibuID _
                           , Format(.GyomuDate, STR_FORMATYMD) _
                           , con, trans _
                           , .SubSystemVersion)

            dac.InsertInfo(dataset _
                           , con, trans _
                           , .SubSystemVersion _
                           , .User.UserID)
        End With

    End Sub


#End Region

#End Region

End Class
