' Loads and saves a group of detail data sets by handing each table to its own DAC object, and
' passes the caller's connection and transaction through to every one. Each read helper runs the
' DAC's query and then stores the returned DataSet in the property of the result object whose Case
' string matches the DAC's TypeDataSetId. Each write helper does the opposite: it fetches the
' DataSet from the result object by that same id and hands it to the DAC. SelectCalcData builds a
' much larger result for one kanriID and kai from master, employee, history and prior-year tables.
' UpdateData runs the UP_NkyShoyoCalc stored procedure.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Framework.Library
''' <summary>
''' 計算処理(賞与)個別処理のDACクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShoyoCalcMeisaiInputDac
    Inherits Framework.DataAccess.DacBase

    ''' <summary>
    ''' 全てのデータを取得するメソッド
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As UserContextData, _
                   ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction _
               ) As NkyShoyoMeisaiInputResultData
        ' Any failure from the four reads is rethrown as Pap05DBException with the original
        ' exception attached as the inner exception. Callers therefore see a single exception
        ' type, and the partly filled result is never returned.
        Try
            Dim result As New NkyShoyoMeisaiInputResultData

            ' The four DACs are read one after another with the same connection and transaction.
            ' Each one fills one property of result, chosen in SelectDataEach.
            SelectDataEach(result, New NkyShoyoCalcDac, userContext, con, trans)
            SelectDataEach(result, New NkyShoyoCalcShikyuDac, userContext, con, trans)
            SelectDataEach(result, New NkyShoyoCalcKojoDac, userContext, con, trans)
            SelectDataEach(result, New NkyShoyoCalcSonotaDac, userContext, con, trans)

            Return result
        Catch ex As Exception
            Throw New Framework.Library.Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' The query is keyed only by the context's JimushoID and Komonsaki.NaibuID. The returned
    ''' DataSet is stored only if the DAC's TypeDataSetId equals one of the four Case strings. If it
    ''' matches none, the query still runs, but its data is dropped and the property stays as it
    ''' was.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, ByVal dac As INkyDac, _
                              ByVal userContext As UserContextData, _
                              ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        Dim dataSet As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
        ' Each Case string must be exactly the id the corresponding DAC reports. The write helpers
        ' look the data set up again under the same id through FindDataset, so a renamed id breaks
        ' both reading and saving.
        Select Case dac.TypeDataSetId
            Case "NkyShoyoMeisaiData" : resultData.NkyShoyoMeisaiData = dataSet
            Case "NkyShoyoMeisaiShikyuData" : resultData.NkyShoyoMeisaiShikyuData = dataSet
            Case "NkyShoyoMeisaiKojoData" : resultData.NkyShoyoMeisaiKojoData = dataSet
            Case "NkyShoyoMeisaiSonotaData" : resultData.NkyShoyoMeisaiSonotaData = dataSet
        End Select
    End Sub

    ''' <summary>
    ''' 全てのデータを削除、挿入するメソッド
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="resultData"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As UserContextData, _
                           ByVal resultData As NkyShoyoMeisaiInputResultData, _
                           ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction _
                       ) As NkyShoyoMeisaiInputResultData

        ' Each table is deleted and then reinserted before the next table is processed, all inside
        ' the caller's transaction. If a later table fails, the earlier tables have already been
        ' changed within that transaction, so committing or rolling back is up to the caller.
        DeleteInsertDataEach(resultData, New NkyShoyoCalcDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoCalcShikyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoCalcKojoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoCalcSonotaDac, userContext, con, trans)

    End Function

    ''' <summary>
    ''' 全てのデータを削除するメソッド
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="resultData"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Public Function DeleteData(ByVal userContext As UserContextData, _
                           ByVal resultData As NkyShoyoMeisaiInputResultData, _
                           ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction _
                       ) As NkyShoyoMeisaiInputResultData

        ' Every one of the four tables is deleted for the current office and NaibuID. resultData
        ' plays no part in what is deleted.
        DeleteDataEach(resultData, New NkyShoyoCalcDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoCalcShikyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoCalcKojoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoCalcSonotaDac, userContext, con, trans)

    End Function

    ''' <summary>
    ''' 全てのデータに対し挿入処理を行う
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="resultData"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Public Function InsertData(ByVal userContext As UserContextData, _
                           ByVal resultData As NkyShoyoMeisaiInputResultData, _
                           ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction _
                       ) As NkyShoyoMeisaiInputResultData

        ' Only inserts are run here. Unlike DeleteInsertData, no delete runs first, so rows
        ' already stored under the same keys are not removed by this method.
        InsertDataEach(resultData, New NkyShoyoCalcDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoCalcShikyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoCalcKojoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoCalcSonotaDac, userContext, con, trans)
    End Function

    ''' <summary>
    ''' The data set is looked up by the DAC's TypeDataSetId. When FindDataset returns Nothing, the
    ''' table is left completely untouched: neither the delete nor the insert runs. This means a
    ''' missing data set never wipes existing rows.
    ''' </summary>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, ByVal dac As INkyDac, _
                                          ByVal userContext As UserContextData, _
                                          ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        Dim dataSet As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' This reads as "dataSet IsNot Nothing".
        If dataSet Is Nothing = False Then
            ' The delete has to come before the insert. The existing rows for this office and
            ' NaibuID are removed first and then replaced with the rows from dataSet, all in the
            ' same transaction. The insert also records the context's user ID.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(dataSet, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' Deletes by office and NaibuID without looking at any data set. It is the only write helper
    ''' that runs unconditionally.
    ''' </summary>
    Private Sub DeleteDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, ByVal dac As INkyDac, _
                                          ByVal userContext As UserContextData, _
                                          ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
    End Sub

    Private Sub InsertDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, ByVal dac As INkyDac, _
                                          ByVal userContext As UserContextData, _
                                          ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' As in DeleteInsertDataEach, a missing data set means nothing is written for that table.
        Dim dataSet As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If dataSet Is Nothing = False Then
            dac.InsertInfo(dataSet, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub
    ''' <summary>
    ''' 計算処理(賞与)個別処理(明細)保存した際、更新SPを実行する処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <remarks></remarks>
    Public Sub UpdateData(ByVal JimushoID As String,
                           ByVal NaibuID As Integer,
                           Optional ByVal con As SqlConnection = Nothing,
                           Optional ByVal trans As SqlTransaction = Nothing,
                           Optional ByVal DataVersion As Integer = 0,
                           Optional ByVal TekiyoYmd As String = "",
                           Optional ByVal UserID As String = "")

        ' DataVersion is not added as a SQL parameter; it is passed to ExecUpdate separately.
        ' TekiyoYmd and UserID default to empty strings when they are omitted.
        Dim parameterCollection As New ParameterCollection
        parameterCollection.Add("@JimushoID", JimushoID)
        parameterCollection.Add("@NaibuID", NaibuID)
        parameterCollection.Add("@TekiyoYmd", TekiyoYmd)
        parameterCollection.Add("@UpdateUserID", UserID)

        ' Without a connection, the base-class overload that takes no connection is used. When a
        ' connection is given, trans is passed along exactly as received, even if it is Nothing.
        If con Is Nothing Then
            ExecUpdate(CommandType.StoredProcedure, "UP_NkyShoyoCalc", parameterCollection, DataVersion)
        Else
            ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyShoyoCalc", parameterCollection, DataVersion)
        End If
    End Sub


    ''' <summary>
    ''' 計算処理(賞与)個別処理のデータを取得するメソッド
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="kanriID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectCalcData(ByVal userContext As NkyUserContextData, ByVal kanriID As String, ByVal kai As Integer, _
                            Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing _
                        ) As NkyShoyoCalcResultData

        ' Every property of result is filled in a fixed order: master tables keyed by office and
        ' NaibuID, employee tables also keyed by kanriID, direct DAC calls, history tables keyed
        ' by the fiscal-year start date, and prior-year tables. All of these calls share con and
        ' trans, which may both be Nothing.
        Dim result As New NkyShoyoCalcResultData

        '「計算方法マスタ」取得
        SelectCalcDataEach(result, New NkyBasicInfoDac, userContext, con, trans)
        ' These master DACs all go through the same INkyDac.SelectInfo call as the first one. They
        ' differ only in which result property their TypeDataSetId selects.
        SelectCalcDataEach(result, New NkyHokenDac, userContext, con, trans)
        SelectCalcDataEach(result, New NkyRyoritsuDac, userContext, con, trans)
        SelectCalcDataEach(result, New NkyKyuyoShikyubiDac, userContext, con, trans)
        SelectCalcDataEach(result, New NkyKoyouRyoritsuDac, userContext, con, trans)
        SelectCalcDataEach(result, New NkyShoyoKojoDac, userContext, con, trans)
        SelectCalcDataEach(result, New NkyShoyoShikyuDac, userContext, con, trans)
        SelectCalcDataEach(result, New NkyShoyoShikyubiDac, userContext, con, trans)

        '社員関連マスタ取得
        SelectCalcDataEachShain(result, New NkyShainInfoShainDac, userContext, kanriID, con, trans)
        ' The employee DACs implement INkyShainDac, whose SelectInfo also takes kanriID. Their
        ' data is therefore limited to the employee or employees identified by kanriID.
        SelectCalcDataEachShain(result, New NkyShainHaigushaShainDac, userContext, kanriID, con, trans)
        SelectCalcDataEachShain(result, New NkyShainFuyoshaShainDac, userContext, kanriID, con, trans)
        SelectCalcDataEachShain(result, New NkyShainHokenShainDac, userContext, kanriID, con, trans)
        SelectCalcDataEachShain(result, New NkyShainKanyuRirekiShainDac, userContext, kanriID, con, trans)
        SelectCalcDataEachShain(result, New NkyShainRyoritsuShainDac, userContext, kanriID, con, trans)

        'データ取得につき毎回ループ処理では非効率のため直接呼出し
        result.ShainShoyoShikyuData = New NkyShainShoyoShikyuShainDac().SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, kai, con, trans, userContext.SubSystemVersion)
        ' kai is passed only to the Shoyo Shikyu, Kojo and Shikyubi employee DACs. The
        ' KyuyoShikyubi call just below does not take kai.
        result.ShainShoyoKojoData = New NkyShainShoyoKojoShainDac().SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, kai, con, trans, userContext.SubSystemVersion)
        result.ShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiShainDac().SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)
        result.ShainShoyoShikyubiData = New NkyShainShoyoShikyubiShainDac().SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, kai, con, trans, userContext.SubSystemVersion)
        ' A second NkyShainShoyoShikyubiShainDac instance runs SelectInfoMultiKanriID without kai.
        ' The result is kept separately from ShainShoyoShikyubiData, which was read with kai.
        result.ShainShoyoShikyubiDataMultiRow = New NkyShainShoyoShikyubiShainDac().SelectInfoMultiKanriID(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)

        '計算処理個別用データの取得
        result.KyuyoMeisaiData = New NkyKyuyoMeisaiDac().SelectInfo5(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)
        ' These three reads use the current NaibuID. Their prior-year counterparts are read
        ' further down using ZennenNaibuID.
        result.KyuyoMeisaiKojoData = New NkyKyuyoMeisaiKojoDac().SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)
        result.ShoyoMeisaiData = New NkyShoyoMeisaiDac().SelectInfo5(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)

        '履歴系マスタ取得
        SelectCalcDataEachHistory(result, New NkyKyuyoGensenTokurei1HistoryDac, userContext, con, trans)
        ' Every history DAC receives Komonsaki.FromJigyoNendo formatted as an eight-digit yyyyMMdd
        ' string. The formatting happens inside SelectCalcDataEachHistory.
        SelectCalcDataEachHistory(result, New NkyKyuyoGensenTokurei2HistoryDac, userContext, con, trans)
        SelectCalcDataEachHistory(result, New NkyKyuyoGensenTokureiKisoHistoryDac, userContext, con, trans)
        SelectCalcDataEachHistory(result, New NkyKyuyoGensenTokurei3HistoryDac, userContext, con, trans)
        SelectCalcDataEachHistory(result, New NkyKyuyoGensenOtsuranHistoryDac, userContext, con, trans)
        SelectCalcDataEachHistory(result, New NkyKyuyoGensenOtsuranKojoHistoryDac, userContext, con, trans)
        SelectCalcDataEachHistory(result, New NkyKyuyoGensenOtsuranBetsuHistoryDac, userContext, con, trans)
        SelectCalcDataEachHistory(result, New NkyShoyoGensenKouranHistoryDac, userContext, con, trans)
        SelectCalcDataEachHistory(result, New NkyShoyoGensenOtsuranHistoryDac, userContext, con, trans)

        '前年データ(内部IDが存在した場合のみ)
        If userContext.ZennenNaibuID <> 0 Then
            ' Here the same DAC classes used for the current-year reads are called through
            ' SelectCalcDataEachZennen. That helper substitutes ZennenNaibuID for the current
            ' NaibuID.
            SelectCalcDataEachZennen(result, New NkyKyuyoMeisaiDac, userContext, con, trans)
            SelectCalcDataEachZennen(result, New NkyKyuyoMeisaiKojoDac, userContext, con, trans)
            SelectCalcDataEachZennen(result, New NkyShoyoMeisaiDac, userContext, con, trans)
        Else
            ' When ZennenNaibuID is 0, no query runs. Instead, each prior-year property is given a
            ' new, empty typed data set, so it does not hold Nothing.
            result.KyuyoMeisaiZennenData = New NkyKyuyoMeisaiData
            result.KyuyoMeisaiKojoZennenData = New NkyKyuyoMeisaiKojoData
            result.ShoyoMeisaiZennenData = New NkyShoyoMeisaiData
        End If

        ' Any property whose DAC reported an id that no Case matched is returned unchanged from
        ' the new result.
        Return result
    End Function

    ''' <summary>
    ''' Runs the master query for the current office and NaibuID, then stores the DataSet in the
    ''' result property that matches TypeDataSetId. An id not listed below is dropped.
    ''' </summary>
    Private Sub SelectCalcDataEach(ByVal resultData As NkyShoyoCalcResultData, ByVal dac As INkyDac, _
                ByVal userContext As NkyUserContextData, _
                ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        Dim dataSet As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
        Select Case dac.TypeDataSetId
            Case "NkyBasicInfoData" : resultData.BasicInfoData = dataSet
            Case "NkyHokenData" : resultData.HokenData = dataSet
            Case "NkyRyoritsuData" : resultData.RyoritsuData = dataSet
            Case "NkyKyuyoShikyubiData" : resultData.KyuyoShikyubiData = dataSet
            Case "NkyKoyouRyoritsuData" : resultData.KoyouRyoritsuData = dataSet
            Case "NkyShoyoKojoData" : resultData.ShoyoKojoData = dataSet
            Case "NkyShoyoShikyuData" : resultData.ShoyoShikyuData = dataSet
            Case "NkyShoyoShikyubiData" : resultData.ShoyoShikyubiData = dataSet
        End Select
    End Sub

    ''' <summary>
    ''' 計算処理(賞与)個別処理の前年データを取得するメソッド
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Private Sub SelectCalcDataEachZennen(ByVal resultData As NkyShoyoCalcResultData, ByVal dac As INkyDac, _
                        ByVal userContext As NkyUserContextData, _
                        ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' The only difference from SelectCalcDataEach is that userContext.ZennenNaibuID takes the
        ' place of Komonsaki.NaibuID. The same office is queried with the prior-year internal ID.
        Dim dataSet As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.ZennenNaibuID, con, trans, userContext.SubSystemVersion)
        Select Case dac.TypeDataSetId

            ' These Case strings match the ids of the three DAC classes also used for the
            ' current-year reads. The data is written only to the Zennen properties, so
            ' current-year data is not overwritten.
            Case "NkyKyuyoMeisaiData" : resultData.KyuyoMeisaiZennenData = dataSet
            Case "NkyKyuyoMeisaiKojoData" : resultData.KyuyoMeisaiKojoZennenData = dataSet
            Case "NkyShoyoMeisaiData" : resultData.ShoyoMeisaiZennenData = dataSet
        End Select
    End Sub

    ''' <summary>
    ''' 計算処理(賞与)個別処理の社員関連マスタを取得するメソッド
    ''' </summary>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Private Sub SelectCalcDataEachShain(ByVal resultData As NkyShoyoCalcResultData, ByVal dac As INkyShainDac, ByVal userContext As NkyUserContextData, ByVal kanriID As String, _
                                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' kanriID is passed through unchanged. Which employees it selects depends on each DAC's
        ' SelectInfo.
        Dim dataSet As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)
        Select Case dac.TypeDataSetId
            Case "NkyShainInfoData" : resultData.ShainInfoData = dataSet
            Case "NkyShainHaigushaData" : resultData.ShainHaigushaData = dataSet
            Case "NkyShainFuyoshaData" : resultData.ShainFuyoshaData = dataSet
            Case "NkyShainHokenData" : resultData.ShainHokenData = dataSet
            Case "NkyShainKanyuRirekiData" : resultData.ShainKanyuRirekiData = dataSet
            Case "NkyShainRyoritsuData" : resultData.ShainRyoritsuData = dataSet
        End Select
    End Sub

    ''' <summary>
    ''' 計算処理(賞与)個別処理の履歴系のデータを取得するメソッド
    ''' </summary>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Private Sub SelectCalcDataEachHistory(ByVal resultData As NkyShoyoCalcResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, _
                                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' FromJigyoNendo is turned into a string with the custom format yyyyMMdd: a four-digit
        ' year, then a two-digit month, then a two-digit day, with no separators. This lets each
        ' history DAC select the rows that apply to that date.
        Dim dataSet As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), _
                                                con, trans, userContext.SubSystemVersion)
        ' Nine history ids are routed here. A history DAC whose id is not listed still runs its
        ' query, but its result is not stored.
        Select Case dac.TypeDataSetId
            Case "NkyKyuyoGensenTokurei1Data" : resultData.KyuyoGensenTokurei1Data = dataSet
            Case "NkyKyuyoGensenTokurei2Data" : resultData.KyuyoGensenTokurei2Data = dataSet
            Case "NkyKyuyoGensenTokureiKisoData" : resultData.KyuyoGensenTokureiKisoData = dataSet
            Case "NkyKyuyoGensenTokurei3Data" : resultData.KyuyoGensenTokurei3Data = dataSet
            Case "NkyKyuyoGensenOtsuranData" : resultData.KyuyoGensenOtsuranData = dataSet
            Case "NkyKyuyoGensenOtsuranKojoData" : resultData.KyuyoGensenOtsuranKojoData = dataSet
            Case "NkyKyuyoGensenOtsuranBetsuData" : resultData.KyuyoGensenOtsuranBetsuData = dataSet
            Case "NkyShoyoGensenKouranData" : resultData.ShoyoGensenKouranData = dataSet
            Case "NkyShoyoGensenOtsuranData" : resultData.ShoyoGensenOtsuranData = dataSet
        End Select
    End Sub
End Class
