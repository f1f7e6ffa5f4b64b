' Three data access classes load labour insurance screen data and save parts of it. Each load asks
' per-table data access objects for DataSets and merges them into one result object. The action
' code decides which tables are read. A table object names its target with TypeDataSetId, and
' FindDataset uses that name to find the matching part of the result, so the two must agree. To
' save, the input class and the settings class open a connection by the Pap05DB name and begin a
' transaction. They then delete the rows for the office and internal ID, insert the rows held in
' the result, and commit or roll back. In the print queries, prior-year rows are keyed by
' ZennenNaibuID and current-year rows by Komonsaki.NaibuID.
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
'''労働保険入力のIOデータを操作するデータアクセスオブジェクトのクラス
''' </summary>
<ClassVersion("10.2.0")> Public Class NkyRodoHokenInputResultDac
    Inherits DacBase
#Region " 定数・変数定義 "

    ''' <summary>Format:yyyyMMdd</summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#End Region

#Region " コンストラクタ "
#End Region

#Region " SELECT処理 "
    ''' <summary>
    '''労働保険入力一覧のDBデータを読み込む
    ''' </summary>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <param name="actionKbn">Formのアクション区分</param>
    ''' <returns>NkyRodoHokenInputResultDataクラス</returns>
    ''' <remarks>データ異常の場合、例外を発生する</remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer) As NkyRodoHokenInputResultData

        Try

            ' A new result object is built for each call. Any actionKbn other than 1 or 2 matches
            ' no Case, so the object comes back with nothing merged into it.
            Dim result As NkyRodoHokenInputResultData = New NkyRodoHokenInputResultData()
            Select Case actionKbn
                ' Action 1 loads only the labour insurance input master rows.
                Case 1
                    ' Mテーブル
                    SelectDataEach1(result, New NkyRodoHokenInputDac(), userContext) '労働保険入力
                ' Action 2 loads everything the print path needs. The basic information rows must
                ' be merged before SelectDataKyuyoPrint runs, because that method reads the first
                ' basic information row to choose its pay IDs.
                Case 2
                    ' Mテーブル
                    SelectDataEach1(result, New NkyBasicInfoDac(), userContext) '基本情報
                    ' Tテーブル
                    SelectDataEach1(result, New NkyKyuyoShikyubiDac(), userContext) '給与諸手当支給日入力
                    ' Hテーブル
                    SelectDataEach(result, New NkyShoyoShikyubiHistoryDac(), userContext) '賞与支給日
                    ' The same history DAC type is queried twice. SelectDataEach merges rows for
                    ' the current internal ID into the dataset found by type name, while
                    ' SelectDataEach2 reads by ZennenNaibuID and merges into a separate prior-year
                    ' property.
                    SelectDataEach2(result, New NkyShoyoShikyubiHistoryDac(), userContext) '賞与支給日
                    ' 帳票出力
                    SelectDataEach1(result, New CmmKomonsakiInfoDac(), userContext) '顧問先情報
                    ' Both print loaders fill dedicated print properties of the result directly
                    ' instead of locating a dataset through FindDataset.
                    SelectDataKyuyoPrint(result, New NkyRodoHokenInputDac(), userContext) '給与所得票
                    SelectDataShoyoPrint(result, New NkyRodoHokenInputDac(), userContext) '賞与所得
            End Select

            Return result

        Catch excep As Exception

            ' 例外を上位へ処理を移譲する
            Throw excep

        End Try

    End Function

#End Region

#Region " INSERT処理 "

    ''' <summary>
    ''' 労働保険入力登録
    ''' </summary>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <param name="nkyRodoHokenInputResult">データ</param>
    ''' <remarks>
    ''' 指定されたDataVersionと一致しない場合、OptimisticConcurrencyExceptionエラーをスローします。
    ''' </remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal nkyRodoHokenInputResult As NkyRodoHokenInputResultData) As INkyDac

        ' Declared outside the Try so the outer Finally can dispose it. If Connection.Create
        ' throws, it stays Nothing and the Finally skips it.
        Dim con As SqlConnection

        Try

            con = Connection.Create("Pap05DB")
            con.Open()

            Dim trans As SqlTransaction
            ' The delete and the insert share this transaction, so a failure part way through can
            ' be undone as a whole by Rollback.
            trans = con.BeginTransaction()

            Try
                '削除Insert処理
                DeleteInsertDataEach(nkyRodoHokenInputResult, New NkyRodoHokenInputDac(), userContext, con, trans) '労働保険

                ' Commit runs only after DeleteInsertDataEach returns, so the delete and the
                ' re-insert become visible together.
                trans.Commit()

            Catch excep As Exception
                ' Rolling back also undoes the delete, so the old rows survive when the insert
                ' fails.
                trans.Rollback()

                ' 例外を上位へ処理を移譲する
                Throw excep
            Finally
                ' The inner Finally closes the connection whether the commit or the rollback ran,
                ' and the outer Finally then disposes it.
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch excep As SqlException

            ' A SqlException from opening the connection or beginning the transaction, or one
            ' rethrown from the inner block, is passed on to the caller. Other exception types are
            ' not caught at this level and propagate after the Finally.
            Throw excep


        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Function

#End Region

#Region "DeleteInsert共通処理"

    '=========================================================
    '各データクラスの一括DeleteInsert処理
    'resultData - I/O データセット
    'dac - I データアクセスオブジェクトのクラス
    'userContext - I UserContextデータ
    '=========================================================
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyRodoHokenInputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        ' The result object is searched by the DAC's typed dataset name. When it holds no such
        ' dataset, nothing is deleted or inserted for that table.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If ds Is Nothing = False Then
            ' The delete comes first so that the following insert replaces the rows for this
            ' office and internal ID instead of adding beside them. SubSystemVersion goes into the
            ' DataVersion position.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            ' The current user's ID is passed as the last-update user for the inserted rows.
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub
#End Region

#Region "SELECT共通処理"

    ''' <summary>
    ''' 一括SELECT処理（労働保険）履歴テーブル
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyRodoHokenInputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)

        ' History DACs take a date as their third argument. The business date is formatted as a
        ' yyyyMMdd string, so only rows the DAC matches to that date are returned.
        Dim result As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                               Format(userContext.GyomuDate, STR_FORMATYMD), _
                                               Nothing, Nothing, userContext.SubSystemVersion)
        ' FindDataset must return a dataset for this type name, otherwise Merge is called on
        ' Nothing. Merge adds the fetched rows to the tables already in the result.
        resultData.FindDataset(dac.TypeDataSetId).Merge(result)

    End Sub
    ''' <summary>
    ''' 一括SELECT処理（労働保険）履歴テーブル 前年度情報取得用
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach2(ByVal resultData As NkyRodoHokenInputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)

        ' Same query shape as SelectDataEach, but keyed by ZennenNaibuID from the user context
        ' instead of Komonsaki.NaibuID.
        Dim result As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.ZennenNaibuID, _
                                               Format(userContext.GyomuDate, STR_FORMATYMD), _
                                               Nothing, Nothing, userContext.SubSystemVersion)

        ' Rows go to ZenNenNkyShoyoShikyubiData rather than the dataset found by type name. This
        ' keeps prior-year rows apart from the current-year rows loaded with the same DAC type.
        resultData.ZenNenNkyShoyoShikyubiData.Merge(result)


    End Sub

    ''' <summary>
    ''' 一括SELECT処理（労働保険）マスタテーブル
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach1(ByVal resultData As NkyRodoHokenInputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' Master DACs take no date, so every row the DAC returns for the office and the current
        ' internal ID is merged.
        Dim result As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                       Nothing, Nothing, userContext.SubSystemVersion)
        resultData.FindDataset(dac.TypeDataSetId).Merge(result)

    End Sub

    ''' <summary>
    ''' 一括SELECT処理（労働保険）RokoSakuseiDacのSelect3メソッドから計算
    ''' (帳票:Mタイプ)給与所得票
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataKyuyoPrint(ByVal resultData As NkyRodoHokenInputResultData, ByVal dac As NkyRodoHokenInputDac, ByVal userContext As NkyUserContextData)

        ' For a FromJigyoNendo in year Y, this builds the year Y-1 followed by 0401. This
        ' prior-year start string is passed to SelectInfo7 and SelectInfo9.
        Dim shikyuYmd As String = NullReplace.NStr(CStr(userContext.Komonsaki.FromJigyoNendo.Year - 1) + "0401").Trim
        ' Default pay IDs are 4 for the prior-year queries and 3 for the current-year ones.
        Dim shikyuKeitPayId As Integer = 3
        'SelectInfo3用引数
        Dim payId As Integer = 4
        ' When row 0 of M_NkyBasicInfo has NKyuyoShiharaiKbn "1", both IDs move up by one, giving
        ' 5 and 4. Reading row 0 needs the basic information table to hold at least one row, which
        ' the action 2 sequence in SelectData loads beforehand.
        If NullReplace.NStr(resultData.BasicInfoData.M_NkyBasicInfo(0).NKyuyoShiharaiKbn) = "1" Then
            payId = 5
            shikyuKeitPayId = 4
        End If

        ' The prior-year queries, SelectInfo3 and SelectInfo7, use ZennenNaibuID with payId.
        resultData.ZenNenRozaKyuyoPrintData.Merge(dac.SelectInfo3(userContext.JimushoID, userContext.ZennenNaibuID, _
                                                payId, Nothing, Nothing, userContext.SubSystemVersion))


        ' SelectInfo7 also receives the formatted business date and the prior-year start string.
        resultData.ZenNenKoyouKyuyoPrintData.Merge(dac.SelectInfo7(Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                    userContext.JimushoID, userContext.ZennenNaibuID, _
                                                    shikyuYmd, payId, Nothing, Nothing, userContext.SubSystemVersion))


        ' The current-year queries, SelectInfo5 and SelectInfo9, use Komonsaki.NaibuID with
        ' shikyuKeitPayId. SelectInfo9 still receives the prior-year start string through
        ' shikyuYmd.
        resultData.KotoxRozaKyuyoPrintData.Merge(dac.SelectInfo5(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                shikyuKeitPayId, Nothing, Nothing, userContext.SubSystemVersion))

        resultData.KotoxKoyouKyuyoPrintData.Merge(dac.SelectInfo9(Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                    userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                    shikyuYmd, shikyuKeitPayId, Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    '''一括SELECT処理（労働保険）RokoSakuseiDacのSelect3メソッドから計算
    ''' 帳票:Mタイプ)賞与所得
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataShoyoPrint(ByVal resultData As NkyRodoHokenInputResultData, ByVal dac As NkyRodoHokenInputDac, ByVal userContext As NkyUserContextData)

        '对象年度(画面の給与所得者区分から取得した年度)の前年度：SelectInfo4用引数
        Dim zenNenYmd As String = NullReplace.NStr(CStr(userContext.Komonsaki.FromJigyoNendo.Year - 1) + "0401").Trim
        ' Four date strings come from the year Y of FromJigyoNendo. Y-1 with 0401 and Y-1 with
        ' 1231 bound the prior-year range. Y with 0101 and Y with 0331 bound the current-year
        ' range.
        Dim zenNenkijunYmd As String = NullReplace.NStr(CStr(userContext.Komonsaki.FromJigyoNendo.Year - 1) + "1231").Trim
        Dim shikyuYmd As String = NullReplace.NStr(CStr(userContext.Komonsaki.FromJigyoNendo.Year) + "0101").Trim
        Dim shikyuKijunYmd As String = NullReplace.NStr(CStr(userContext.Komonsaki.FromJigyoNendo.Year) + "0331").Trim

        ' The prior-year bonus queries use ZennenNaibuID with the Y-1 0401 to Y-1 1231 range.
        resultData.ZenNenRozaShoyoPrintData.Merge(dac.SelectInfo4(userContext.JimushoID, userContext.ZennenNaibuID, _
                                                 zenNenYmd, zenNenkijunYmd, _
                                                 Nothing, Nothing, userContext.SubSystemVersion))

        resultData.ZenNenKoyouShoyoPrintData.Merge(dac.SelectInfo8(Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                    userContext.JimushoID, userContext.ZennenNaibuID, _
                                                    zenNenYmd, zenNenkijunYmd, _
                                                    Nothing, Nothing, userContext.SubSystemVersion))

        ' The current-year bonus queries use Komonsaki.NaibuID with the Y 0101 to Y 0331 range.
        resultData.KotoxRozaShoyoPrintData.Merge(dac.SelectInfo6(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                    shikyuYmd, shikyuKijunYmd, _
                                                    Nothing, Nothing, userContext.SubSystemVersion))

        ' SelectInfo10 alone receives the prior-year start as well as both current-year bounds.
        resultData.KotoxKoyouShoyoPrintData.Merge(dac.SelectInfo10(Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                    userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                    zenNenYmd, shikyuYmd, shikyuKijunYmd, _
                                                    Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

#End Region


End Class

''' <summary>
''' 基本労働保険比率（賞与）納付書作成画面のデータアクセスオブジェクトのクラス
''' </summary>
<ClassVersion("10.2.0")> Public Class NkyRodoHokenOutputResultDac
    Inherits DacBase
#Region " 定数・変数定義 "

    ''' <summary>Format:yyyyMMdd</summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#End Region

#Region " コンストラクタ "
#End Region

#Region " SELECT処理 "
    ''' <summary>
    ''' 基本情報、労働保険比率（賞与）納付書作成のDBデータを読み込む
    ''' </summary>
    ''' <returns>NkyRodoHokenOutputResultDataクラス</returns>
    ''' <remarks>データ異常の場合、例外を発生する</remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer) As NkyRodoHokenOutputResultData

        Try

            Dim result As NkyRodoHokenOutputResultData = New NkyRodoHokenOutputResultData()
            ' Action 1 reads three history tables as of the business date. Action 2 mixes the
            ' input master, the rate history and the advisor master. Any other value returns an
            ' empty result.
            Select Case actionKbn
                Case 1
                    ' 履歴テーブル
                    SelectDataEach(result, New NkyRyoritsuHistoryDac(), userContext) '労働保険比率
                    SelectDataEach(result, New NkyHokenHistoryDac(), userContext) '保険料
                    SelectDataEach(result, New NkyBasicInfoHistoryDac(), userContext) '基本情報
                ' The input master and advisor master are read without a date, while the rate
                ' history is filtered by the business date.
                Case 2
                    ' Mテーブル
                    SelectDataEach1(result, New NkyRodoHokenInputDac(), userContext) '労働保険入力
                    ' 履歴テーブル
                    SelectDataEach(result, New NkyRyoritsuHistoryDac(), userContext) '労働保険比率
                    ' Mテーブル
                    SelectDataEach1(result, New CmmKomonsakiInfoDac(), userContext) '顧問先情報
            End Select

            Return result

        Catch excep As Exception

            ' 例外を上位へ処理を移譲する
            Throw excep

        End Try

    End Function

#End Region

#Region "SELECT共通処理"

    ''' <summary>
    ''' 一括SELECT処理（労働保険）履歴テーブル
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyRodoHokenOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)

        ' The business date, formatted as yyyyMMdd, is the reference date the history DAC filters
        ' on.
        Dim result As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                               Format(userContext.GyomuDate, STR_FORMATYMD), _
                                               Nothing, Nothing, userContext.SubSystemVersion)
        ' The merge target is found through the DAC's type name, so the result class must expose a
        ' dataset of that name.
        resultData.FindDataset(dac.TypeDataSetId).Merge(result)

    End Sub

    ''' <summary>
    ''' 一括SELECT処理（労働保険）マスタテーブル
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach1(ByVal resultData As NkyRodoHokenOutputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' The master variant passes no date, so all rows for the office and internal ID are
        ' merged.
        Dim result As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                       Nothing, Nothing, userContext.SubSystemVersion)
        resultData.FindDataset(dac.TypeDataSetId).Merge(result)

    End Sub

#End Region

End Class

''' <summary>
''' 基本労働保険比率設定画面のデータアクセスオブジェクトのクラス
''' </summary>
<ClassVersion("1.5.0")> Public Class NkyRodoHokenResultDac
    Inherits DacBase
#Region " 定数・変数定義 "

#End Region

#Region " コンストラクタ "
#End Region

#Region " SELECT処理 "
    ''' <summary>
    ''' 基本情報、労働保険比率設定のDBデータを読み込む
    ''' </summary>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <returns>NkyRodoHokenResultDataクラス</returns>
    ''' <remarks>データ異常の場合、例外を発生する</remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyRodoHokenResultData

        Try

            ' Both reads run without a shared connection, so each one opens its own connection.
            Dim result As NkyRodoHokenResultData = New NkyRodoHokenResultData()

            SelectDataEach(result, New NkyBasicInfoDac(), userContext) '基本情報
            ' Rates are read from the master table without a date filter, so every period stored
            ' for the pair is loaded.
            SelectDataEach(result, New NkyRyoritsuDac(), userContext) '労働保険比率

            Return result

        Catch excep As Exception

            ' 例外を上位へ処理を移譲する
            Throw excep

        End Try

    End Function

    ''' <summary>
    ''' 一括SELECT処理（労働保険）マスタテーブル
    ''' </summary>
    ''' <param name="resultData">I/O データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyRodoHokenResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' The connection and transaction arguments are Nothing, so the DAC runs its query on its
        ' own.
        Dim result As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                       Nothing, Nothing, userContext.SubSystemVersion)
        ' The merge target is the result dataset whose name equals the DAC's TypeDataSetId.
        resultData.FindDataset(dac.TypeDataSetId).Merge(result)

    End Sub

#End Region

#Region " INSERT処理 "

    ''' <summary>
    ''' 基本労働保険比率設定のデータをコミットする
    ''' </summary>
    ''' <param name="userContext">UserContextデータ</param>
    ''' <param name="resultData">NkyRodoHokenResultDataデータ</param>
    ''' <remarks>データ異常の場合、例外を発生する
    ''' 指定されたDataVersionと一致しない場合、OptimisticConcurrencyExceptionエラーをスローします。</remarks>
    Public Sub DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyRodoHokenResultData)

        Dim con As SqlConnection

        Try

            con = Connection.Create("Pap05DB")
            con.Open()

            Dim trans As SqlTransaction
            ' The transaction spans the delete and the insert for the basic information table.
            trans = con.BeginTransaction()

            Try
                '削除Insert処理
                DeleteInsertDataEach(resultData, New NkyBasicInfoDac(), userContext, con, trans) '基本情報

                trans.Commit()

            Catch excep As Exception
                ' After rollback, the error is wrapped in Pap05DBException with the original as
                ' its inner exception, unlike the input class, which rethrows as is.
                trans.Rollback()

                ' データベース 例外を発生する
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", excep)
            Finally
                ' Closing happens here whatever the outcome. The outer Finally then disposes.
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch excep As SqlException

            ' スタックトレースを保ったまま、別の例外をスローする
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", excep)


        Finally
            ' con is still Nothing here if Connection.Create threw, so the check avoids calling
            ' Dispose on nothing.
            If con IsNot Nothing Then
                con.Dispose()
            End If

        End Try

    End Sub

    '=========================================================
    '各データクラスの一括DeleteInsert処理
    'resultData - I/O データセット
    'dac - I データアクセスオブジェクトのクラス
    'userContext - I UserContextデータ
    '=========================================================
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyRodoHokenResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        ' A result without a dataset of this type name skips both the delete and the insert.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If ds Is Nothing = False Then
            ' Deleting first means the insert replaces the stored rows for the office and internal
            ' ID instead of duplicating them.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

#End Region


End Class
