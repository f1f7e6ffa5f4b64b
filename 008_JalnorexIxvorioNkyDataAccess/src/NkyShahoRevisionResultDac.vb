' Gathers the many datasets that a revision screen works from into one NkyShahoRevisionResultData,
' and writes calculated results back to the database. The public SelectSanteiData calls private
' helpers in a fixed order; each helper builds a fresh dac, queries with the office ID and
' Komonsaki.NaibuID from the user context, and merges the returned DataSet into a named dataset of
' the result. A second group of "Prev" helpers repeats several reads with ZennenNaibuID and fills
' the Prev datasets instead. DeleteInsertData opens and owns its own connection and transaction,
' while DeleteInsertCalcData, StoredMesaiReCalc and SelectCalcData run on a connection and
' transaction supplied by the caller, leaving commit and rollback to the caller. The class keeps
' no state of its own beyond the date format constant.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("1.4.0")> _
Public Class NkyShahoRevisionResultDac
    Inherits DacBase
    ''' <summary>
    ''' Custom .NET date pattern giving eight digits with no separators: four-digit year, two-digit
    ''' month, two-digit day. It is used both with Format() and with DateTime.ToString.
    ''' </summary>
    Private Const STR_FORMAT_YMD = "yyyyMMdd"

    '****************************************************************************
    '*  機能：データを取得する
    '*  戻値：データセット
    '*  機能説明：
    '*  備考：
    '****************************************************************************
    Public Function SelectSanteiData(ByVal userContext As NkyUserContextData, ByVal GyomuDate1 As String, ByVal GyomuDate2 As String, ByVal santeiKaishiYm As String) As NkyShahoRevisionResultData
        ' Every read fills a separate dataset of the same result object, so the order of the calls
        ' below does not change the outcome. Any failure stops the sequence and rethrows, and no
        ' partly filled result is returned.
        Try
            ''結果保管用データセット
            Dim result As New NkyShahoRevisionResultData

            '社保訂正データセット作成
            Me.SelectSanteiData(result, New NkyShahoRevisionDac, userContext, GyomuDate1, GyomuDate2, santeiKaishiYm)

            '標準報酬健保履歴
            Me.SelectHistoryDataEach(result, New NkyHyojunHoushuKenpoHistoryDac, userContext)

            '標準報酬更年履歴データセット作成
            Me.SelectHistoryDataEach(result, New NkyHyojunHoushuKounenHistoryDac, userContext)

            '社保給与明細データセット作成
            Me.SelectKyuyoData(result, New NkyShahoKyuyoMeisaiDac, userContext, santeiKaishiYm)

            'カレンダーデータセット作成
            Me.SelectDataEach(result, New NkyCalenderDac, userContext)

            '社員等級履歴データセット作成
            Me.SelectToukyuData(result, New NkyShahoToukyuRirekiDac, userContext, santeiKaishiYm & "01")

            '社員等級訂正履歴データセット作成
            Me.SelectToukyuKaiteiData(result, New NkyShahoToukyuRirekiDac, userContext, santeiKaishiYm & "01")

            '社員保険加入履歴データセット作成
            Me.SelectHokenKanyuData(result, New NkyShainKanyuRirekiDac, userContext)

            '社保給与明細勤怠データセット作成
            Me.SelectKyuyoMeisaiKintaiData(result, New NkyShahoKyuyoMeisaiKintaiDac, userContext, santeiKaishiYm)

            '社保社員給与単価データセット作成
            Me.SelectShainKyuyoTankaData(result, New NkyShahoShainKyuyoTankaDac, userContext, santeiKaishiYm)

            '基本情報データセット作成
            Me.SelectBasicInfoData(result, New NkyBasicInfoDac, userContext, GyomuDate2)

            '雇用区分カレンダーデータセット作成
            Me.SelectKoyouKbnCalenderData(result, New NkyKoyouKbnCalenderDac, userContext, GyomuDate2, santeiKaishiYm)

            'カレンダーデータセット作成
            Me.SelectPrevDataEach(result, New NkyCalenderDac, userContext)


            '社保給与明細データセット作成
            Me.SelectPrevKyuyoData(result, New NkyShahoKyuyoMeisaiDac, userContext, santeiKaishiYm)

            '社保給与明細勤怠データセット作成
            Me.SelectPrevKyuyoMeisaiKintaiData(result, New NkyShahoKyuyoMeisaiKintaiDac, userContext, santeiKaishiYm)

            '社保社員給与単価データセット作成
            Me.SelectPrevShainKyuyoTankaData(result, New NkyShahoShainKyuyoTankaDac, userContext, santeiKaishiYm)

            '基本情報データセット作成
            Me.SelectPrevBasicInfoData(result, New NkyBasicInfoDac, userContext, GyomuDate2)

            '雇用区分カレンダーデータセット作成
            Me.SelectPrevKoyouKbnCalenderData(result, New NkyKoyouKbnCalenderDac, userContext, GyomuDate2, santeiKaishiYm)


            Return result
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function


    ''' <summary>
    ''' Generic loader for any INkyDac: the dac's TypeDataSetId picks the target dataset in the
    ''' result, so a new table only needs a dac that reports the right ID. The two Nothing arguments
    ''' fill the same positions that every other helper here leaves empty.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        With userContext
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub


    ''' <summary>
    ''' Identical to SelectDataEach except that it queries with ZennenNaibuID and merges into the
    ''' dataset found by FindPrevDataset.
    ''' </summary>
    Private Sub SelectPrevDataEach(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        With userContext
            resultData.FindPrevDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(.JimushoID, .ZennenNaibuID, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' History variant of SelectDataEach. It adds the business date as a yyyyMMdd string, so two
    ''' calls on the same day pass the same date filter.
    ''' </summary>
    Private Sub SelectHistoryDataEach(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        With userContext
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Format(.GyomuDate, STR_FORMAT_YMD), Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' Fills ShahoRevisionData, the only dataset that takes the range dates from the caller. A date
    ''' that is neither empty nor well formed is not checked here and goes straight to the dac.
    ''' </summary>
    Private Sub SelectSanteiData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoRevisionDac, ByVal userContext As NkyUserContextData, _
                                 ByVal GyomuDate1 As String, ByVal GyomuDate2 As String, ByVal santeiKaishiYm As String)

        ' When either date is empty, both are dropped: the first goes down as an empty string and
        ' the second becomes the user context's business date as a yyyyMMdd string. The range is used
        ' only when both dates are given.
        If GyomuDate1.Equals(String.Empty) OrElse GyomuDate2.Equals(String.Empty) Then
            With userContext
                resultData.ShahoRevisionData.Merge(dac.SelectSanteiData(.JimushoID, .Komonsaki.NaibuID, String.Empty, Format(.GyomuDate, STR_FORMAT_YMD), santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
            End With
        Else
            With userContext
                ' Both dates are passed as given: their order and format are not checked.
                resultData.ShahoRevisionData.Merge(dac.SelectSanteiData(.JimushoID, .Komonsaki.NaibuID, GyomuDate1, GyomuDate2, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
            End With
        End If
    End Sub

    ''' <summary>
    ''' Reads pay detail rows for the start year-month into KyuyoMeisaiData, keyed by the current
    ''' Komonsaki.NaibuID.
    ''' </summary>
    Private Sub SelectKyuyoData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoKyuyoMeisaiDac, ByVal userContext As NkyUserContextData, _
                                 ByVal santeiKaishiYm As String)

        With userContext
            resultData.KyuyoMeisaiData.Merge(dac.SelectKyuyoData(.JimushoID, .Komonsaki.NaibuID, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With

    End Sub

    ''' <summary>
    ''' Same query as SelectKyuyoData with the same year-month, but keyed by ZennenNaibuID and
    ''' merged into PrevKyuyoMeisaiData.
    ''' </summary>
    Private Sub SelectPrevKyuyoData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoKyuyoMeisaiDac, ByVal userContext As NkyUserContextData, _
                                 ByVal santeiKaishiYm As String)

        With userContext
            resultData.PrevKyuyoMeisaiData.Merge(dac.SelectKyuyoData(.JimushoID, .ZennenNaibuID, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With

    End Sub


    ''' <summary>
    ''' startYmd is expected as yyyyMMdd. The public caller builds it by appending "01" to the
    ''' year-month.
    ''' </summary>
    Private Sub SelectToukyuData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoToukyuRirekiDac, ByVal userContext As NkyUserContextData, _
    ByVal startYmd As String)
        With userContext
            resultData.ShainToukyuRirekiData.Merge(dac.SelectToukyuRirekiData(.JimushoID, .Komonsaki.NaibuID, startYmd, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' Uses the same dac class as SelectToukyuData but calls its Kaitei query and fills a separate
    ''' dataset, so the two reads never share rows in the result.
    ''' </summary>
    Private Sub SelectToukyuKaiteiData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoToukyuRirekiDac, ByVal userContext As NkyUserContextData, _
    ByVal startYmd As String)
        With userContext
            resultData.ShainToukyuRirekiKaiteiData.Merge(dac.SelectToukyuRirekiKaiteiData(.JimushoID, .Komonsaki.NaibuID, startYmd, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' Passes no date or month, so the insurance enrolment rows are filtered only by office and
    ''' Komonsaki.NaibuID.
    ''' </summary>
    Private Sub SelectHokenKanyuData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShainKanyuRirekiDac, ByVal userContext As NkyUserContextData)
        With userContext
            resultData.ShainHokenKanyuRirekiData.Merge(dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' Year-month filtered read into KyuyoMeisaiKintaiData for the current ID.
    ''' </summary>
    Private Sub SelectKyuyoMeisaiKintaiData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoKyuyoMeisaiKintaiDac, ByVal userContext As NkyUserContextData, ByVal santeiKaishiYm As String)


        With userContext
            resultData.KyuyoMeisaiKintaiData.Merge(dac.SelectKyuyoMeisaiKintaiData(.JimushoID, .Komonsaki.NaibuID, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With

    End Sub

    ''' <summary>
    ''' Prev counterpart of SelectKyuyoMeisaiKintaiData: same year-month, keyed by ZennenNaibuID.
    ''' </summary>
    Private Sub SelectPrevKyuyoMeisaiKintaiData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoKyuyoMeisaiKintaiDac, ByVal userContext As NkyUserContextData, ByVal santeiKaishiYm As String)

        With userContext
            resultData.PrevKyuyoMeisaiKintaiData.Merge(dac.SelectKyuyoMeisaiKintaiData(.JimushoID, .ZennenNaibuID, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With

    End Sub

    ''' <summary>
    ''' Year-month filtered read of per-employee pay unit data for the current ID.
    ''' </summary>
    Private Sub SelectShainKyuyoTankaData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoShainKyuyoTankaDac, ByVal userContext As NkyUserContextData, ByVal santeiKaishiYm As String)


        With userContext
            resultData.ShainKyuyoTankaData.Merge(dac.SelectShainKyuyoTankaData(.JimushoID, .Komonsaki.NaibuID, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With

    End Sub

    ''' <summary>
    ''' Prev counterpart of SelectShainKyuyoTankaData: same year-month, keyed by ZennenNaibuID.
    ''' </summary>
    Private Sub SelectPrevShainKyuyoTankaData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyShahoShainKyuyoTankaDac, ByVal userContext As NkyUserContextData, ByVal santeiKaishiYm As String)

        With userContext
            resultData.PrevShainKyuyoTankaData.Merge(dac.SelectShainKyuyoTankaData(.JimushoID, .ZennenNaibuID, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With


    End Sub


    ''' <summary>
    ''' gyomuYmd is the caller's second date string, passed straight through to
    ''' SelectInfoShahoRevision.
    ''' </summary>
    Private Sub SelectBasicInfoData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyBasicInfoDac, ByVal userContext As NkyUserContextData, ByVal gyomuYmd As String)
        With userContext
            resultData.BasicInfoData.Merge(dac.SelectInfoShahoRevision(.JimushoID, .Komonsaki.NaibuID, gyomuYmd, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' Prev counterpart of SelectBasicInfoData: same date, keyed by ZennenNaibuID.
    ''' </summary>
    Private Sub SelectPrevBasicInfoData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyBasicInfoDac, ByVal userContext As NkyUserContextData, ByVal gyomuYmd As String)
        With userContext
            resultData.PrevBasicInfoData.Merge(dac.SelectInfoShahoRevision(.JimushoID, .ZennenNaibuID, gyomuYmd, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub


    ''' <summary>
    ''' Only the employment-class calendar reads take both the business date and the start
    ''' year-month.
    ''' </summary>
    Private Sub SelectKoyouKbnCalenderData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyKoyouKbnCalenderDac, ByVal userContext As NkyUserContextData, ByVal gyomuYmd As String, ByVal santeiKaishiYm As String)
        With userContext
            resultData.KoyouKbnCalenderData.Merge(dac.SelectInfoShahoRevision(.JimushoID, .Komonsaki.NaibuID, gyomuYmd, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' Prev counterpart of SelectKoyouKbnCalenderData: same date and year-month, keyed by
    ''' ZennenNaibuID.
    ''' </summary>
    Private Sub SelectPrevKoyouKbnCalenderData(ByVal resultData As NkyShahoRevisionResultData, ByVal dac As NkyKoyouKbnCalenderDac, ByVal userContext As NkyUserContextData, ByVal gyomuYmd As String, ByVal santeiKaishiYm As String)
        With userContext
            resultData.PrevKoyouKbnCalenderData.Merge(dac.SelectInfoShahoRevision(.JimushoID, .ZennenNaibuID, gyomuYmd, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    '****************************************************************************
    '*  機能：データを更新する
    '*  戻値：なし
    '*  機能説明：
    '*  備考：
    '****************************************************************************
    Public Sub DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShahoSanteiData, ByVal SanteiKaishiYm As String, ByVal printBtnFlg As Boolean)
        ' Opens its own connection and transaction, unlike the calc methods further down, which
        ' borrow the caller's.
        Dim con As SqlConnection
        Try
            con = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction
            Try
                ' The delete-and-insert and the basic info update share one transaction, so either
                ' both persist or neither does. When resultData is Nothing the first step does
                ' nothing, but the update still runs and commits.
                Me.DeleteInsertSanteiData(resultData, New NkyShahoSanteiGeppenDac, userContext, con, trans, SanteiKaishiYm, printBtnFlg)
                Me.UpdateBasicData(userContext, SanteiKaishiYm, con, trans)
                trans.Commit()
            Catch ex As Exception
                ' Undoes every statement from both steps before the exception is passed on.
                trans.Rollback()
                Throw (ex)
            Finally
                ' Closing in the inner Finally releases the connection on both the commit and the
                ' rollback path. The outer Finally then disposes it.
                If con IsNot Nothing Then con.Close()
            End Try
        Catch ex As Exception
            Throw (ex)
        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the stored rows for this office, Komonsaki.NaibuID and start month: the existing
    ''' rows are deleted and then resultData is inserted, all inside the caller's transaction.
    ''' </summary>
    Private Sub DeleteInsertSanteiData(ByVal resultData As NkyShahoSanteiData, ByVal dac As NkyShahoSanteiGeppenDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal SanteiKaishiYm As String, ByVal printBtnFlg As Boolean)
        If resultData IsNot Nothing Then
            With userContext

                '更新系印刷ボタンを無効にした
                If printBtnFlg = False Then
                    ' DeleteInfoSantei runs only when printBtnFlg is False. With True, just
                    ' DeleteInfo runs before the insert.
                    dac.DeleteInfoSantei(resultData, .JimushoID, .Komonsaki.NaibuID, SanteiKaishiYm, con, trans, .SubSystemVersion)
                End If
                dac.DeleteInfo(.JimushoID, .Komonsaki.NaibuID, SanteiKaishiYm, con, trans, .SubSystemVersion)
                ' The insert runs after the deletes, so re-running with the same month leaves one
                ' copy of the rows rather than adding to them.
                dac.InsertInfo(resultData, con, trans, .SubSystemVersion, .User.UserID)
            End With
        End If
    End Sub


    ''' <summary>
    ''' Delegates to a new NkyShahoRevisionDac, passing the whole user context rather than
    ''' individual IDs, plus the caller's connection and transaction.
    ''' </summary>
    Private Sub UpdateInsertShainToukyuRireki(ByVal resultData As NkyShahoSanteiData, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction, ByVal SanteiKaishiYm As String)
        With New NkyShahoRevisionDac
            .UpdateInsertShainToukyuRireki(resultData, userContext, SanteiKaishiYm, con, trans, 0, userContext.User.UserID)
        End With
    End Sub

    Private Sub UpdateBasicData(ByVal userContext As NkyUserContextData, ByVal SanteiKaishiYm As String, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        With New NkyShahoRevisionDac
            ' The business date is turned into digits by removing "/" from the current culture's
            ' short date string. It comes out as yyyyMMdd only when that short pattern is
            ' year/month/day with padded fields.
            .UpdateBasicInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), SanteiKaishiYm, con, trans, 0, userContext.User.UserID)
        End With
    End Sub

    '****************************************************************************
    '*  機能：データを取得する
    '*  戻値：データセット
    '*  機能説明：
    '*  備考：
    '****************************************************************************
    Public Function SelectMeisaiData(ByVal userContext As NkyUserContextData, ByVal tsuki As Integer) As DataSet
        Try
            Dim result As New DataSet

            '給与明細データセット作成
            With New NkyKyuyoMeisaiDac
                ' Copy is needed because a DataTable can belong to only one DataSet. The two
                ' copied tables must also have distinct names within result for the second Add to
                ' succeed.
                result.Tables.Add(.SelectInfo4(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, Nothing, Nothing, userContext.SubSystemVersion).Tables(0).Copy)
            End With
            '給与明細支給データセット作成
            With New NkyKyuyoMeisaiShikyuDac
                result.Tables.Add(.SelectInfo4(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, Nothing, Nothing, userContext.SubSystemVersion).Tables(0).Copy)
            End With

            Return result

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    '****************************************************************************
    '*  機能：データを更新する
    '*  戻値：なし
    '*  機能説明：
    '*  備考：
    '****************************************************************************
    Public Sub DeleteInsertCalcData(ByVal userContext As NkyUserContextData, ByVal insertDs As DataSet, ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        Try
            Dim dac As New NkyKyuyoCalcDac
            Dim dac2 As New NkyKyuyoCalcShikyuDac

            ' Each table is cleared for this office and Komonsaki.NaibuID before insertDs is
            ' inserted, and both dacs read their rows from the same insertDs.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(insertDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            dac2.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac2.InsertInfo(insertDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub

    ''' <summary>
    ''' 共通計算処理を実行（計算開始支給年月日が4月1日時点で未計算社員の情報を再計算を行う)
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <remarks></remarks>
    Public Sub StoredMesaiReCalc(ByVal usercontext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' Runs on the caller's transaction. Any failure is wrapped in Pap05DBException and the
        ' transaction is left for the caller to roll back.
        Try
            Dim dac As New NkyKyuyoCalcMeisaiInputDac
            ' The Komonsaki's FromJigyoNendo date is passed as a yyyyMMdd string, formatted with
            ' the class constant.
            dac.UpdateKoteikyuHendo(usercontext.JimushoID _
                                    , usercontext.Komonsaki.NaibuID _
                                    , con _
                                    , trans _
                                    , usercontext.SubSystemVersion _
                                    , usercontext.Komonsaki.FromJigyoNendo.ToString(STR_FORMAT_YMD) _
                                    , usercontext.User.UserID)
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Sub

    '****************************************************************************
    '*  機能：データを取得する
    '*  戻値：データセット
    '*  機能説明：
    '*  備考：
    '****************************************************************************
    Public Function SelectCalcData(ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction) As DataSet
        Try
            Dim result As New DataSet

            '給与計算データセット作成
            With New NkyKyuyoCalcDac
                ' Only the first table of the dac's result is copied, which detaches it from its
                ' source DataSet.
                result.Tables.Add(.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans).Tables(0).Copy)
            End With

            Return result

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function


End Class
