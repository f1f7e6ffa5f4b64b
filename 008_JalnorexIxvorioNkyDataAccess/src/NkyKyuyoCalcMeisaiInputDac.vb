' Reads, replaces and recalculates payroll detail input data through a set of per-table data
' access objects, one per kind of data. SelectData fills a NkyKyuyoMeisaiInputResultData with six
' datasets, and DeleteInsertData, DeleteData and InsertData write those same six kinds back in the
' same fixed order. Each step passes the caller's SqlConnection and SqlTransaction straight
' through, so all six steps can share one transaction. UpdateData and UpdateKoteikyuHendo run
' stored procedures after calculation. SelectCalcData gathers many SELECT statements into one
' batch, runs them in one round trip, and sorts the result tables into a NkyKyuyoCalcResultData,
' adding previous-year data when the context has a previous-year internal ID.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Inherits the ExecUpdate and ExecBatchSelect helpers from DacBase. It keeps no fields, so every
''' call builds its own short-lived DAC instances and parameter collections.
''' </summary>
Public Class NkyKyuyoCalcMeisaiInputDac
    Inherits DacBase

    ''' <summary>
    ''' Empty constructor. The class needs no setup because all state lives in the arguments of each
    ''' call.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "INkyBatchSelectDac"
    ''' <summary>
    ''' 給与明細入力処理用データを選択し、取得します
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>給与明細入力用算出結果データ</returns>
    ''' <remarks>ファイルに出力する取得データセットを検索するパスも併記</remarks>
    Public Function SelectData(ByVal userContext As UserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction) As NkyKyuyoMeisaiInputResultData
        ' Any failure from the six selects, including a null user context or a DAC error, is
        ' wrapped in a Pap05DBException with the original as inner exception. The write methods
        ' below have no such wrapper and let exceptions pass through unchanged.
        Try
            ' 戻り値の初期化
            Dim resultData As New NkyKyuyoMeisaiInputResultData

            ' Each call reads with the office ID and the client's internal ID from the user
            ' context, then stores the dataset in the property named by the DAC's TypeDataSetId.
            ' The order matters only for which select fails first.
            SelectDataEach(resultData, New NkyKyuyoCalcDac, userContext, con, trans)
            ' Attendance data goes through the same path. SelectDataEach routes it by the
            ' NkyKyuyoMeisaiKintaiData id.
            SelectDataEach(resultData, New NkyKyuyoCalcKintaiDac, userContext, con, trans)
            ' Unit price data is routed by the NkyKyuyoMeisaiTankaData id.
            SelectDataEach(resultData, New NkyKyuyoCalcTankaDac, userContext, con, trans)
            ' Payment data is routed by the NkyKyuyoMeisaiShikyuData id.
            SelectDataEach(resultData, New NkyKyuyoCalcShikyuDac, userContext, con, trans)
            ' Deduction data is routed by the NkyKyuyoMeisaiKojoData id.
            SelectDataEach(resultData, New NkyKyuyoCalcKojoDac, userContext, con, trans)
            ' Other data is routed by the NkyKyuyoMeisaiSonotaData id. This is the last of the six
            ' properties that the write methods later look up through FindDataset.
            SelectDataEach(resultData, New NkyKyuyoCalcSonotaDac, userContext, con, trans)

            ' Returns the freshly built result. Any property whose DAC id matched no Case below
            ' keeps its default value.
            Return resultData
        Catch ex As Exception
            ' The message is fixed, so the inner exception is the only place that tells which of
            ' the six selects failed.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' データを取得し、結果を格納します
    ''' </summary>
    ''' <param name="resultData">結果を格納するデータを受け取るためのインスタンス</param>
    ''' <param name="dac">データアクセスインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">読み込み専用(Undoしたい場合以外はNothing(VB)null(C#)を渡してください)</param>
    ''' <param name="trans">読み込み専用(Undoしたい場合以外はNothingを渡してください)</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' con and trans are passed on as received. The SubSystemVersion from the context is the
        ' last argument to SelectInfo, as in every other DAC call in this class.
        Dim dataset As DataSet = dac.SelectInfo(userContext.JimushoID,
                                                userContext.Komonsaki.NaibuID,
                                                con,
                                                trans,
                                                userContext.SubSystemVersion)

        ' The id from the DAC decides which property receives the dataset. An id that matches no
        ' Case is read from the database and then dropped, leaving that property untouched.
        Select Case dac.TypeDataSetId
            ' Payroll detail header data.
            Case "NkyKyuyoMeisaiData"
                resultData.NkyKyuyoMeisaiData = dataset
            ' Attendance detail data.
            Case "NkyKyuyoMeisaiKintaiData"
                resultData.NkyKyuyoMeisaiKintaiData = dataset
            ' Unit price detail data.
            Case "NkyKyuyoMeisaiTankaData"
                resultData.NkyKyuyoMeisaiTankaData = dataset
            ' Payment detail data.
            Case "NkyKyuyoMeisaiShikyuData"
                resultData.NkyKyuyoMeisaiShikyuData = dataset
            ' Deduction detail data.
            Case "NkyKyuyoMeisaiKojoData"
                resultData.NkyKyuyoMeisaiKojoData = dataset
            ' Other detail data.
            Case "NkyKyuyoMeisaiSonotaData"
                resultData.NkyKyuyoMeisaiSonotaData = dataset
        End Select
    End Sub

    ''' <summary>
    ''' 給与明細入力処理用データを一括登録します
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="resultData">給与明細入力用算出結果データ</param>
    ''' <returns>給与明細入力用算出結果データ</returns>
    ''' <remarks>ファイルからインポートされたCSV変換後データを一括登録するイメージ</remarks>
    Public Function DeleteInsertData(ByVal userContext As UserContextData _
                               , ByVal resultData As NkyKyuyoMeisaiInputResultData _
                               , ByVal con As SqlConnection _
                               , ByVal trans As SqlTransaction) As NkyKyuyoMeisaiInputResultData

        ' 給与計算データを一括登録
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcDac, userContext, con, trans)
        ' 給与計算勤怠データを一括登録
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcKintaiDac, userContext, con, trans)
        ' 給与計算単価データを一括登録
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcTankaDac, userContext, con, trans)
        ' 給与計算支給データを一括登録
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcShikyuDac, userContext, con, trans)
        ' 給与計算控除データを一括登録
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcKojoDac, userContext, con, trans)
        ' 給与計算その他データを一括登録
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcSonotaDac, userContext, con, trans)

        ' Returns the same instance that was passed in. Nothing in it is changed here, so callers
        ' can chain calls on the same object.
        Return resultData
    End Function

    ''' <summary>
    ''' すべてのデータを一括削除します
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="resultData">給与明細入力用算出結果データ</param>
    ''' <returns>給与明細入力用算出結果データ</returns>
    ''' <remarks>一括登録前の削除イメージ</remarks>
    Public Function DeleteData(ByVal userContext As UserContextData _
                               , ByVal resultData As NkyKyuyoMeisaiInputResultData _
                               , ByVal con As SqlConnection _
                               , ByVal trans As SqlTransaction) As NkyKyuyoMeisaiInputResultData

        ' 給与計算データを一括削除
        DeleteDataEach(resultData, New NkyKyuyoCalcDac, userContext, con, trans)
        ' 給与計算勤怠データを一括削除
        DeleteDataEach(resultData, New NkyKyuyoCalcKintaiDac, userContext, con, trans)
        ' 給与計算単価データを一括削除
        DeleteDataEach(resultData, New NkyKyuyoCalcTankaDac, userContext, con, trans)
        ' 給与計算支給データを一括削除
        DeleteDataEach(resultData, New NkyKyuyoCalcShikyuDac, userContext, con, trans)
        ' 給与計算控除データを一括削除
        DeleteDataEach(resultData, New NkyKyuyoCalcKojoDac, userContext, con, trans)
        ' 給与計算その他データを一括削除
        DeleteDataEach(resultData, New NkyKyuyoCalcSonotaDac, userContext, con, trans)

        ' Returns resultData unchanged. DeleteDataEach never reads it, so deletion happens for all
        ' six kinds even when resultData holds no datasets.
        Return resultData
    End Function

    ''' <summary>
    ''' 給与明細入力処理用データを一括登録します
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="resultData">給与明細入力用算出結果データ</param>
    ''' <returns>給与明細入力用算出結果データ</returns>
    ''' <remarks>ファイルからインポートされたCSV変換後データを一括登録するイメージ</remarks>
    Public Function InsertData(ByVal userContext As UserContextData _
                               , ByVal resultData As NkyKyuyoMeisaiInputResultData _
                               , ByVal con As SqlConnection _
                               , ByVal trans As SqlTransaction) As NkyKyuyoMeisaiInputResultData

        ' 給与計算データを一括登録
        InsertDataEach(resultData, New NkyKyuyoCalcDac, userContext, con, trans)
        ' 給与計算勤怠データを一括登録
        InsertDataEach(resultData, New NkyKyuyoCalcKintaiDac, userContext, con, trans)
        ' 給与計算単価データを一括登録
        InsertDataEach(resultData, New NkyKyuyoCalcTankaDac, userContext, con, trans)
        ' 給与計算支給データを一括登録
        InsertDataEach(resultData, New NkyKyuyoCalcShikyuDac, userContext, con, trans)
        ' 給与計算控除データを一括登録
        InsertDataEach(resultData, New NkyKyuyoCalcKojoDac, userContext, con, trans)
        ' 給与計算その他データを一括登録
        InsertDataEach(resultData, New NkyKyuyoCalcSonotaDac, userContext, con, trans)

        ' Returns the input instance. Unlike DeleteInsertData, no rows are deleted first, so rows
        ' already stored for the same keys stay in place alongside the insert.
        Return resultData
    End Function

#Region "DeleteInsertData"
    ''' <summary>
    ''' データを一括削除後、一括登録します
    ''' </summary>
    ''' <param name="resultData">計算処理用データを受け取るためのインスタンス</param>
    ''' <param name="dac">データアクセスインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="trans">トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' Looks up the dataset that matches this DAC's id. If FindDataset returns Nothing for a
        ' kind, that kind is skipped entirely.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' The guard protects existing rows. When a kind has no dataset, its current database rows
        ' are neither deleted nor replaced.
        If Not ds Is Nothing Then
            ' Deletion is scoped by office ID and the client's internal ID. It must run before
            ' InsertInfo so that the new rows replace the old ones for that scope instead of being
            ' added to them.
            dac.DeleteInfo(userContext.JimushoID,
                        userContext.Komonsaki.NaibuID,
                        con,
                        trans,
                        userContext.SubSystemVersion)
            ' Inserts the rows of the found dataset, stamped with the current user's ID. If this
            ' fails after the delete has succeeded, rolling back the caller's transaction is the
            ' only way to restore the deleted rows.
            dac.InsertInfo(ds,
                         con,
                         trans,
                         userContext.SubSystemVersion,
                         userContext.User.UserID)
        End If
    End Sub
#End Region

#Region "DeleteData"
    ''' <summary>
    ''' データを一括削除します
    ''' </summary>
    ''' <param name="resultData">計算処理用データを受け取るためのインスタンス</param>
    ''' <param name="dac">データアクセスインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="trans">トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' Deletes for the office and client scope without consulting resultData. Calling
        ' DeleteData and then InsertData gives the same effect as DeleteInsertData only for kinds
        ' that have a dataset. Kinds without a dataset end up empty instead of untouched.
        dac.DeleteInfo(userContext.JimushoID,
                      userContext.Komonsaki.NaibuID,
                      con,
                      trans,
                      userContext.SubSystemVersion)
    End Sub
#End Region

#Region "InsertData"
    ''' <summary>
    ''' データを一括登録します
    ''' </summary>
    ''' <param name="resultData">計算処理用データを受け取るためのインスタンス</param>
    ''' <param name="dac">データアクセスインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="trans">トランザクション</param>
    ''' <remarks></remarks>
    Private Sub InsertDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' Same lookup as in DeleteInsertDataEach. A missing dataset makes this kind a no-op.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' Only kinds with a dataset are written, so a partly filled resultData inserts just those
        ' kinds.
        If Not ds Is Nothing Then
            ' Insert without a prior delete, using the same version and user ID arguments as the
            ' delete-insert path.
            dac.InsertInfo(ds,
                         con,
                         trans,
                         userContext.SubSystemVersion,
                         userContext.User.UserID)
        End If
    End Sub
#End Region
#End Region

#Region "計算後処理"
    ''' <summary>
    ''' 給与処理の計算後処理（ストアドプロシージャ）の内容を実行します
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">職員内部ID</param>
    ''' <param name="con">DB Connection</param>
    ''' <param name="trans">DB Transaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="TekiyoYmd">適用日</param>
    ''' <remarks></remarks>
    Public Sub UpdateData(ByVal JimushoID As String _
            , ByVal NaibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0 _
            , Optional ByVal TekiyoYmd As String = "" _
            , Optional ByVal UserID As String = "")

        ' The stored procedure gets four parameters: office, internal ID, application date and
        ' updating user. DataVersion travels separately to ExecUpdate, not as a procedure
        ' parameter.
        Dim whereParams As New ParameterCollection
        whereParams.Add("@JimushoID", JimushoID)
        whereParams.Add("@NaibuID", NaibuID)
        ' With the optional arguments left out, TekiyoYmd and UserID are passed as empty strings,
        ' not as database nulls.
        whereParams.Add("@TekiyoYmd", TekiyoYmd)
        whereParams.Add("@UpdateUserID", UserID)

        ' With no connection given, the overload without a connection is used, leaving connection
        ' handling to DacBase. With a connection, the caller's connection and transaction are used
        ' so that the procedure joins the caller's unit of work.
        If con Is Nothing Then
            ' Runs UP_NkyKyuyoCalc outside any caller transaction.
            ExecUpdate(CommandType.StoredProcedure, "UP_NkyKyuyoCalc", whereParams, DataVersion)
        Else
            ' Runs UP_NkyKyuyoCalc on the caller's connection. trans may still be Nothing if only
            ' con was supplied.
            ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyKyuyoCalc", whereParams, DataVersion)
        End If
    End Sub
    ''' <summary>
    ''' 固定給変動処理計算の計算後処理（ストアドプロシージャ）の内容を実行します
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">職員内部ID</param>
    ''' <param name="con">DB Connection</param>
    ''' <param name="trans">DB Transaction</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="tekiyoYmd">適用日</param>
    ''' <remarks></remarks>
    Public Sub UpdateKoteikyuHendo(ByVal jimushoID As String _
            , ByVal naibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal dataVersion As Integer = 0 _
            , Optional ByVal tekiyoYmd As String = "" _
            , Optional ByVal userID As String = "")

        ' Same parameter set as UpdateData. Only the procedure name differs, so both methods must
        ' be kept in step if the procedure signatures change.
        Dim whereParams As New ParameterCollection
        whereParams.Add("@JimushoID", jimushoID)
        whereParams.Add("@NaibuID", naibuID)
        whereParams.Add("@TekiyoYmd", tekiyoYmd)
        whereParams.Add("@UpdateUserID", userID)

        ' Connection selection follows UpdateData. Nothing means DacBase handles the connection,
        ' otherwise the caller's connection and transaction are used.
        If con Is Nothing Then
            ' Runs UP_NkyKoteikyuHendoCalc without a caller transaction.
            Me.ExecUpdate(CommandType.StoredProcedure, "UP_NkyKoteikyuHendoCalc", whereParams, dataVersion)
        Else
            ' Runs UP_NkyKoteikyuHendoCalc on the caller's connection and transaction.
            Me.ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyKoteikyuHendoCalc", whereParams, dataVersion)
        End If
    End Sub
#End Region

#Region "計算用データの取得"
    ''' <summary>
    ''' 指定された月の計算用データを選択し、取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="tsuki">月</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectCalcData(ByVal userContext As NkyUserContextData _
                           , ByVal kanriID As String _
                           , ByVal tsuki As Integer _
                           , Optional ByVal con As SqlConnection = Nothing _
                           , Optional ByVal trans As SqlTransaction = Nothing) As NkyKyuyoCalcResultData

        ' Starts empty. MergeDataset replaces individual properties as their tables arrive, and
        ' the previous-year section fills three more properties.
        Dim ret As New NkyKyuyoCalcResultData
        Dim paramWhere As ParameterCollection
        Dim datasetTemp As DataSet  ' データセット
        ' Declared before the two lambdas, which capture it by reference. It gets its list only at
        ' the New below, so neither lambda may run before that line.
        Dim sqlList As List(Of DacBaseSQLList)

        '------------------------------------------------------------------------
        ' 単一キーデータの選択
        '------------------------------------------------------------------------

        ' DACインスタンス作成用メソッドを作成しそれを登録する
        Dim importDacFunc As Action(Of INkyBatchSelectDac) = Sub(dac As INkyBatchSelectDac)
                                                                 ' Each registration becomes one entry of SQL text
                                                                 ' plus a dataset id. The id doubles as the table
                                                                 ' name that MergeDataset later reads from the batch
                                                                 ' result.
                                                                 Dim sqlListItem As New DacBaseSQLList
                                                                 ' The NkyTsukinKbnData branch takes its SQL from
                                                                 ' SelectSql2 of a fresh NkyTsukinKbnHistoryDac
                                                                 ' instead of the passed DAC's SelectSql. The dataset
                                                                 ' id stays the DAC's own.
                                                                 If dac.TypeDataSetId Is "NkyTsukinKbnData" Then
                                                                     ' 月次値データアクセス時は提供月次のものを取得できるように呼び分け
                                                                     Dim tsukinKbnDac As New NkyTsukinKbnHistoryDac
                                                                     sqlListItem.sql = tsukinKbnDac.SelectSql2()
                                                                 Else
                                                                     sqlListItem.sql = dac.SelectSql()
                                                                 End If

                                                                 ' Keeps the id next to the SQL so that each result
                                                                 ' table can be matched back after the batch runs.
                                                                 sqlListItem.datasetID = dac.TypeDataSetId

                                                                 ' Appends to the captured list. The order of
                                                                 ' registration is the order of the statements in the
                                                                 ' batch.
                                                                 sqlList.Add(sqlListItem)
                                                             End Sub

        ' DACインスタンス作成用メソッドを作成しそれを登録する
        Dim importByKanriIdDacFunc As Action(Of INkyBatchSelectByKanriIdDac) = Sub(dac As INkyBatchSelectByKanriIdDac)
                                                                                   ' Variant for DACs whose SQL depends on the
                                                                                   ' management ID. The ID is embedded by
                                                                                   ' SelectSql(kanriID) when the SQL is built, not sent
                                                                                   ' as a batch parameter.
                                                                                   Dim sqlListItem As New DacBaseSQLList
                                                                                   ' kanriID is captured from the enclosing method, so
                                                                                   ' every by-management-ID DAC uses the same value.
                                                                                   sqlListItem.sql = dac.SelectSql(kanriID)
                                                                                   sqlListItem.datasetID = dac.TypeDataSetId

                                                                                   sqlList.Add(sqlListItem)
                                                                               End Sub

        ' Must come before the first Invoke. The lambdas add to whatever list sqlList holds at the
        ' time they run.
        sqlList = New List(Of DacBaseSQLList)

        ' 単一キーでのデータを取得するDACをList形式で登録
        importDacFunc.Invoke(New NkyBasicInfoDac()) 'NkyBasicInfoData
        importDacFunc.Invoke(New NkyHokenDac()) 'NkyHokenData
        importDacFunc.Invoke(New NkyKoyouKbnDac()) 'NkyKoyouKbnData
        importDacFunc.Invoke(New NkyYakushokuDac()) 'NkyYakushokuData
        importDacFunc.Invoke(New NkyCalenderDac()) 'NkyCalenderData
        importDacFunc.Invoke(New NkyKoyouKbnCalenderDac()) 'NkyKoyouKbnCalenderData
        importDacFunc.Invoke(New NkyKyuyoShikyubiDac()) 'NkyKyuyoShikyubiData
        importDacFunc.Invoke(New NkyKyuyoKintaiDac()) 'NkyKyuyoKintaiData
        importDacFunc.Invoke(New NkyKyuyoTankaDac()) 'NkyKyuyoTankaData
        importDacFunc.Invoke(New NkyKyuyoShikyuDac()) 'NkyKyuyoShikyuData
        importDacFunc.Invoke(New NkyKyuyoKojoDac()) 'NkyKyuyoKojoData
        importDacFunc.Invoke(New NkyKyuyoKoumokuZokuseiDac()) 'NkyKyuyoKoumokuZokuseiData
        importDacFunc.Invoke(New NkyKyuyoKeisanShikiDac()) 'NkyKyuyoKeisanShikiData
        importDacFunc.Invoke(New NkyKyuyoKeisanUchiwakeDac()) 'NkyKyuyoKeisanUchiwakeData
        importDacFunc.Invoke(New NkyKyuyoKeisanTableDac()) 'NkyKyuyoKeisanTableData
        importDacFunc.Invoke(New NkyKoyouRyoritsuDac()) 'NkyKoyouRyoritsuData
        ' Employee-level tables use the management-ID variant. Their SQL is specific to the
        ' kanriID passed in.
        importByKanriIdDacFunc.Invoke(New NkyShainInfoShainDac()) 'NkyShainInfoData
        importByKanriIdDacFunc.Invoke(New NkyShainHaigushaShainDac()) 'NkyShainHaigushaData
        importByKanriIdDacFunc.Invoke(New NkyShainFuyoshaShainDac()) 'NkyShainFuyoshaData
        importByKanriIdDacFunc.Invoke(New NkyShainHokenShainDac()) 'NkyShainHokenData
        importByKanriIdDacFunc.Invoke(New NkyShainToukyuRirekiShainDac()) 'NkyShainToukyuRirekiData
        importByKanriIdDacFunc.Invoke(New NkyShainKanyuRirekiShainDac()) 'NkyShainKanyuRirekiData
        importByKanriIdDacFunc.Invoke(New NkyShainRyoritsuShainDac()) 'NkyShainRyoritsuData
        importByKanriIdDacFunc.Invoke(New NkyShainJyuminzeiShainDac()) 'NkyShainJyuminzeiData
        importByKanriIdDacFunc.Invoke(New NkyShainTsukinTeikiShainDac()) 'NkyShainTsukinTeikiData
        importByKanriIdDacFunc.Invoke(New NkyShainKyuyoShikyubiShainDac()) 'NkyShainKyuyoShikyubiData
        importByKanriIdDacFunc.Invoke(New NkyShainShoyoShikyubiShainDac()) 'NkyShainShoyoShikyubiData
        importByKanriIdDacFunc.Invoke(New NkyShainKyuyoTankaShainDac()) 'NkyShainKyuyoTankaData
        importByKanriIdDacFunc.Invoke(New NkyShainKyuyoShikyuShainDac()) 'NkyShainKyuyoShikyuData
        importByKanriIdDacFunc.Invoke(New NkyShainKyuyoKojoShainDac()) 'NkyShainKyuyoKojoData
        ' Payroll, attendance and bonus detail tables are also filtered by management ID.
        importByKanriIdDacFunc.Invoke(New NkyKyuyoMeisaiDac()) 'NkyKyuyoMeisaiData
        importByKanriIdDacFunc.Invoke(New NkyKyuyoMeisaiKintaiDac()) 'NkyKyuyoMeisaiKintaiData
        importByKanriIdDacFunc.Invoke(New NkyShoyoMeisaiDac()) 'NkyShoyoMeisaiData
        ' Withholding tax tables go back to the single-key form.
        importDacFunc.Invoke(New NkyKyuyoGensenTokurei1HistoryDac()) 'NkyKyuyoGensenTokurei1Data
        importDacFunc.Invoke(New NkyKyuyoGensenTokurei2HistoryDac()) 'NkyKyuyoGensenTokurei2Data
        importDacFunc.Invoke(New NkyKyuyoGensenTokurei3HistoryDac()) 'NkyKyuyoGensenTokurei3Data
        importDacFunc.Invoke(New NkyKyuyoGensenTokureiKisoHistoryDac()) 'NkyKyuyoGensenTokureiKisoData
        importDacFunc.Invoke(New NkyKyuyoGensenOtsuranHistoryDac()) 'NkyKyuyoGensenOtsuranData
        importDacFunc.Invoke(New NkyKyuyoGensenOtsuranKojoHistoryDac()) 'NkyKyuyoGensenOtsuranKojoData
        importDacFunc.Invoke(New NkyKyuyoGensenOtsuranBetsuHistoryDac()) 'NkyKyuyoGensenOtsuranBetsuData
        ' Registered last. Through the branch in importDacFunc, its SQL comes from SelectSql2
        ' rather than SelectSql.
        importDacFunc.Invoke(New NkyTsukinKbnHistoryDac()) 'NkyTsukinKbnData

        ' 単一キーデータの取得
        paramWhere = New ParameterCollection
        ' One parameter collection serves every statement in the batch. Each SQL text is expected
        ' to use only names from this set.
        paramWhere.Add("@JimushoID", userContext.JimushoID)
        paramWhere.Add("@NaibuID", userContext.Komonsaki.NaibuID)
        ' The month requested by the caller is passed as @Tsuki.
        paramWhere.Add("@Tsuki", tsuki)
        ' @StartYmd and @GyomuYmd get the same value: the fiscal-year start of the client,
        ' formatted as eight digits of year, month and day.
        paramWhere.Add("@StartYmd", userContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"))
        paramWhere.Add("@GyomuYmd", userContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"))

        ' Same connection choice as the update methods. Nothing lets DacBase manage the
        ' connection, otherwise the caller's connection and transaction run the batch.
        If con Is Nothing Then
            ' All registered statements run in one call and come back as the tables of a single
            ' DataSet.
            datasetTemp = Me.ExecBatchSelect(CommandType.Text, sqlList, paramWhere, userContext.SubSystemVersion)
        Else
            datasetTemp = Me.ExecBatchSelect(con, trans, CommandType.Text, sqlList, paramWhere, userContext.SubSystemVersion)
        End If

        ' Walks the registrations in order. Each id selects a table of datasetTemp and the
        ' property of ret it goes into.
        For Each sqlListItem In sqlList
            MergeDataset(sqlListItem.datasetID, datasetTemp, ret)
        Next

        ' Emptied only after every entry has been merged, since the loop above reads the ids from
        ' this list.
        sqlList.Clear()


        '------------------------------------------------------------------------
        ' 前年度のデータの選択
        '------------------------------------------------------------------------

        If userContext.ZennenNaibuID <> 0 Then
            ' 前年度データを取得
            SelectCalcDataEachZennen(ret, New NkyKyuyoMeisaiDac, userContext, con, trans) 'NkyKyuyoMeisaiZennenData
            ' Passes a previous-year internal ID to the DAC in place of the current one. The
            ' TypeDataSetId of each DAC picks which Zennen property receives the dataset.
            SelectCalcDataEachZennen(ret, New NkyKyuyoMeisaiKintaiDac, userContext, con, trans) 'NkyKyuyoMeisaiKintaiZennenData
            ' The third previous-year set. It uses a different DAC class than the by-management-ID
            ' one registered above, and its result is not filtered by kanriID.
            SelectCalcDataEachZennen(ret, New NkyShainTsukinTeikiDac, userContext, con, trans) 'NkyShainTsukinTeikiZennenData
        Else
            ' Without a previous-year ID (zero), the three Zennen properties get new empty typed
            ' datasets. Callers can then read them without Nothing checks.
            ret.KyuyoMeisaiZennenData = New NkyKyuyoMeisaiData
            ret.KyuyoMeisaiKintaiZennenData = New NkyKyuyoMeisaiKintaiData
            ret.ShainTsukinTeikiZennenData = New NkyShainTsukinTeikiData
        End If

        ' Returns the combined current and previous-year data.
        Return ret
    End Function

    ''' <summary>
    ''' データセットIDに応じて、対応するデータセットを取得します。
    ''' </summary>
    ''' <param name="datasetId">データセットID</param>
    ''' <param name="sourceDs">取得元データセット</param>
    ''' <param name="destData">設定先データセット</param>
    ''' <remarks></remarks>
    Private Sub MergeDataset(ByVal datasetId As String _
                             , ByVal sourceDs As DataSet _
                             , ByVal destData As NkyKyuyoCalcResultData)

        ' The first Case that matches runs, and later Cases with the same string are not
        ' evaluated. An id with no matching Case leaves destData unchanged.
        Select Case datasetId
            ' Each branch follows one pattern. It replaces the property with a new typed dataset,
            ' then merges the batch table of the same name into its typed table. Any earlier
            ' contents of the property are discarded.
            Case "NkyBasicInfoData"
                destData.BasicInfoData = New NkyBasicInfoData
                ' Tables(datasetId) looks the table up by name, so the batch must produce a table
                ' whose name equals the dataset id. If it does not, Merge receives Nothing.
                destData.BasicInfoData.M_NkyBasicInfo.Merge(sourceDs.Tables(datasetId))
            Case "NkyHokenData"
                destData.HokenData = New NkyHokenData
                destData.HokenData.M_NkyHoken.Merge(sourceDs.Tables(datasetId))
            Case "NkyKoyouKbnData"
                destData.KoyouKbnData = New NkyKoyouKbnData
                destData.KoyouKbnData.M_NkyKoyouKbn.Merge(sourceDs.Tables(datasetId))
            Case "NkyYakushokuData"
                destData.YakushokuData = New NkyYakushokuData
                destData.YakushokuData.M_NkyYakushoku.Merge(sourceDs.Tables(datasetId))
            Case "NkyCalenderData"
                destData.CalenderData = New NkyCalenderData
                destData.CalenderData.M_NkyCalender.Merge(sourceDs.Tables(datasetId))
            Case "NkyKoyouKbnCalenderData"
                destData.KoyouKbnCalenderData = New NkyKoyouKbnCalenderData
                destData.KoyouKbnCalenderData.M_NkyKoyouKbnCalender.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoShikyubiData"
                destData.KyuyoShikyubiData = New NkyKyuyoShikyubiData
                destData.KyuyoShikyubiData.M_NkyKyuyoShikyubi.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoKintaiData"
                destData.KyuyoKintaiData = New NkyKyuyoKintaiData
                destData.KyuyoKintaiData.M_NkyKyuyoKintai.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoTankaData"
                destData.KyuyoTankaData = New NkyKyuyoTankaData
                destData.KyuyoTankaData.M_NkyKyuyoTanka.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoShikyuData"
                destData.KyuyoShikyuData = New NkyKyuyoShikyuData
                destData.KyuyoShikyuData.M_NkyKyuyoShikyu.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoKojoData"
                destData.KyuyoKojoData = New NkyKyuyoKojoData
                destData.KyuyoKojoData.M_NkyKyuyoKojo.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoKoumokuZokuseiData"
                destData.KyuyoKoumokuZokuseiData = New NkyKyuyoKoumokuZokuseiData
                destData.KyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoKeisanShikiData"
                destData.KyuyoKeisanShikiData = New NkyKyuyoKeisanShikiData
                destData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoKeisanUchiwakeData"
                destData.KyuyoKeisanUchiwakeData = New NkyKyuyoKeisanUchiwakeData
                destData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoKeisanTableData"
                destData.KyuyoKeisanTableData = New NkyKyuyoKeisanTableData
                destData.KyuyoKeisanTableData.M_NkyKyuyoKeisanTable.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainInfoData"
                destData.ShainInfoData = New NkyShainInfoData
                destData.ShainInfoData.M_NkyShainInfo.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainHaigushaData"
                destData.ShainHaigushaData = New NkyShainHaigushaData
                destData.ShainHaigushaData.M_NkyShainHaigusha.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainFuyoshaData"
                destData.ShainFuyoshaData = New NkyShainFuyoshaData
                destData.ShainFuyoshaData.M_NkyShainFuyosha.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainHokenData"
                destData.ShainHokenData = New NkyShainHokenData
                destData.ShainHokenData.M_NkyShainHoken.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainToukyuRirekiData"
                destData.ShainToukyuRirekiData = New NkyShainToukyuRirekiData
                destData.ShainToukyuRirekiData.M_NkyShainToukyuRireki.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKanyuRirekiData"
                destData.ShainKanyuRirekiData = New NkyShainKanyuRirekiData
                destData.ShainKanyuRirekiData.M_NkyShainKanyuRireki.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainRyoritsuData"
                destData.ShainRyoritsuData = New NkyShainRyoritsuData
                destData.ShainRyoritsuData.M_NkyShainRyoritsu.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainJyuminzeiData"
                destData.ShainJyuminzeiData = New NkyShainJyuminzeiData
                destData.ShainJyuminzeiData.M_NkyShainJyuminzei.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoTankaData"
                destData.ShainKyuyoTankaData = New NkyShainKyuyoTankaData
                destData.ShainKyuyoTankaData.M_NkyShainKyuyoTanka.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoShikyuData"
                destData.ShainKyuyoShikyuData = New NkyShainKyuyoShikyuData
                destData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoKojoData"
                destData.ShainKyuyoKojoData = New NkyShainKyuyoKojoData
                destData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainTsukinTeikiData"
                destData.ShainTsukinTeikiData = New NkyShainTsukinTeikiData
                destData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoShikyubiData"
                destData.ShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData
                destData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainShoyoShikyubiData"
                destData.ShainShoyoShikyubiData = New NkyShainShoyoShikyubiData
                destData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Merge(sourceDs.Tables(datasetId))
            ' Detail data merges into a T_ table. The master-style sets above merge into M_
            ' tables.
            Case "NkyKyuyoMeisaiData"
                destData.KyuyoMeisaiData = New NkyKyuyoMeisaiData
                destData.KyuyoMeisaiData.T_NkyKyuyoMeisai.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoMeisaiKintaiData"
                destData.KyuyoMeisaiKintaiData = New NkyKyuyoMeisaiKintaiData
                destData.KyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.Merge(sourceDs.Tables(datasetId))
            Case "NkyShoyoMeisaiData"
                destData.ShoyoMeisaiData = New NkyShoyoMeisaiData
                destData.ShoyoMeisaiData.T_NkyShoyoMeisai.Merge(sourceDs.Tables(datasetId))
            Case "NkyKoyouRyoritsuData"
                destData.KoyouRyoritsuData = New NkyKoyouRyoritsuData
                destData.KoyouRyoritsuData.M_NkyKoyouRyoritsu.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainInfoData"
                destData.ShainInfoData = New NkyShainInfoData
                destData.ShainInfoData.M_NkyShainInfo.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainHaigushaData"
                destData.ShainHaigushaData = New NkyShainHaigushaData
                destData.ShainHaigushaData.M_NkyShainHaigusha.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainHokenData"
                destData.ShainHokenData = New NkyShainHokenData
                destData.ShainHokenData.M_NkyShainHoken.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainToukyuRirekiData"
                destData.ShainToukyuRirekiData = New NkyShainToukyuRirekiData
                destData.ShainToukyuRirekiData.M_NkyShainToukyuRireki.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKanyuRirekiData"
                destData.ShainKanyuRirekiData = New NkyShainKanyuRirekiData
                destData.ShainKanyuRirekiData.M_NkyShainKanyuRireki.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainRyoritsuData"
                destData.ShainRyoritsuData = New NkyShainRyoritsuData
                destData.ShainRyoritsuData.M_NkyShainRyoritsu.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainJyuminzeiData"
                destData.ShainJyuminzeiData = New NkyShainJyuminzeiData
                destData.ShainJyuminzeiData.M_NkyShainJyuminzei.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoTankaData"
                destData.ShainKyuyoTankaData = New NkyShainKyuyoTankaData
                destData.ShainKyuyoTankaData.M_NkyShainKyuyoTanka.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoShikyuData"
                destData.ShainKyuyoShikyuData = New NkyShainKyuyoShikyuData
                destData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoKojoData"
                destData.ShainKyuyoKojoData = New NkyShainKyuyoKojoData
                destData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainTsukinTeikiData"
                destData.ShainTsukinTeikiData = New NkyShainTsukinTeikiData
                destData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoShikyubiData"
                destData.ShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData
                destData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoGensenTokurei1Data"
                destData.KyuyoGensenTokurei1Data = New NkyKyuyoGensenTokurei1Data
                destData.KyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoGensenTokurei2Data"
                destData.KyuyoGensenTokurei2Data = New NkyKyuyoGensenTokurei2Data
                destData.KyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoGensenTokurei3Data"
                destData.KyuyoGensenTokurei3Data = New NkyKyuyoGensenTokurei3Data
                destData.KyuyoGensenTokurei3Data.M_NkyKyuyoGensenTokurei3.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoGensenTokureiKisoData"
                destData.KyuyoGensenTokureiKisoData = New NkyKyuyoGensenTokureiKisoData
                destData.KyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKiso.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoGensenOtsuranData"
                destData.KyuyoGensenOtsuranData = New NkyKyuyoGensenOtsuranData
                destData.KyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuran.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoGensenOtsuranKojoData"
                destData.KyuyoGensenOtsuranKojoData = New NkyKyuyoGensenOtsuranKojoData
                destData.KyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojo.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoGensenOtsuranBetsuData"
                destData.KyuyoGensenOtsuranBetsuData = New NkyKyuyoGensenOtsuranBetsuData
                destData.KyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu.Merge(sourceDs.Tables(datasetId))
            ' This table's SQL came from SelectSql2 of NkyTsukinKbnHistoryDac. The merge itself
            ' follows the same pattern as the others.
            Case "NkyTsukinKbnData"
                destData.TsukinKbnData = New NkyTsukinKbnData
                destData.TsukinKbnData.M_NkyTsukinKbn.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoTankaData"
                destData.ShainKyuyoTankaData = New NkyShainKyuyoTankaData
                destData.ShainKyuyoTankaData.M_NkyShainKyuyoTanka.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoShikyuData"
                destData.ShainKyuyoShikyuData = New NkyShainKyuyoShikyuData
                destData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Merge(sourceDs.Tables(datasetId))
            Case "NkyShainKyuyoKojoData"
                destData.ShainKyuyoKojoData = New NkyShainKyuyoKojoData
                destData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoMeisaiData"
                destData.KyuyoMeisaiData = New NkyKyuyoMeisaiData
                destData.KyuyoMeisaiData.T_NkyKyuyoMeisai.Merge(sourceDs.Tables(datasetId))
            Case "NkyKyuyoMeisaiKintaiData"
                destData.KyuyoMeisaiKintaiData = New NkyKyuyoMeisaiKintaiData
                destData.KyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.Merge(sourceDs.Tables(datasetId))
            Case "NkyShoyoMeisaiData"
                destData.ShoyoMeisaiData = New NkyShoyoMeisaiData
                destData.ShoyoMeisaiData.T_NkyShoyoMeisai.Merge(sourceDs.Tables(datasetId))
        End Select

    End Sub
#End Region

#Region "計算用前年データの取得"
    ''' <summary>
    ''' 計算用前年データを選択し、取得します
    ''' </summary>
    ''' <param name="resultData">結果を格納するデータを受け取るためのインスタンス</param>
    ''' <param name="dac">データアクセスインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">読み込み専用(Undoしたい場合以外はNothing(VB)null(C#)を渡してください)</param>
    ''' <param name="trans">読み込み専用(Undoしたい場合以外はNothingを渡してください)</param>
    ''' <remarks></remarks>
    Private Sub SelectCalcDataEachZennen(ByVal resultData As NkyKyuyoCalcResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' Same call shape as SelectDataEach, except that ZennenNaibuID replaces Komonsaki.NaibuID,
        ' so the rows come from the previous year's client record.
        Dim dataset As DataSet = dac.SelectInfo(userContext.JimushoID,
                                                userContext.ZennenNaibuID,
                                                con,
                                                trans,
                                                userContext.SubSystemVersion)

        ' Only these three ids are stored. A DAC with any other id has its result read and then
        ' dropped.
        Select Case dac.TypeDataSetId
            Case "NkyShainTsukinTeikiData"
                ' The previous-year commuter pass data goes into its own Zennen property, separate
                ' from the current ShainTsukinTeikiData filled by MergeDataset.
                resultData.ShainTsukinTeikiZennenData = dataset   ' 社員月次_月次定期
            Case "NkyKyuyoMeisaiData"
                ' Previous-year payroll detail. SelectCalcData replaces it with an empty typed
                ' dataset when ZennenNaibuID is zero.
                resultData.KyuyoMeisaiZennenData = dataset        ' 給与明細_給与明細
            Case "NkyKyuyoMeisaiKintaiData"
                ' Previous-year attendance detail, stored by its dataset id like the other two.
                resultData.KyuyoMeisaiKintaiZennenData = dataset  ' 給与明細_給与明細勤怠
        End Select
    End Sub
#End Region

End Class
