' Loads and saves a company's settings as one NkyKaishaInfoData assembled from seven
' table-specific DACs. SelectData asks each DAC for the current office and client. The two private
' fill helpers then store each returned DataSet in the property chosen by that DAC's
' TypeDataSetId. DeleteInsertData walks the same seven DACs in the same order on one connection
' and transaction, and replaces each table's rows with the matching DataSet from the passed
' object. History DACs get the extra fixed "00000000" argument; NkyKoyouKbnDac, the one plain
' INkyDac, is called without it.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' 会社基本情報DACクラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKaishaInfoDac
    Inherits DacBase

#Region "会社（法人）情報取得"
    ''' <summary>
    ''' 会社（法人）情報を取得します。
    ''' </summary>
    ''' <returns>会社（法人）情報（NkyKaishaInfoData）</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyKaishaInfoData
        Try
            ' resultData starts with nothing filled; each helper call below sets at most one of
            ' its properties.
            Dim resultData As New NkyKaishaInfoData

            ' No connection or transaction is passed, so each DAC reads on its own. A failure in
            ' any call skips the remaining calls and surfaces as the Pap05DBException below.
            SelectDataEachHistory(resultData, New NkyBasicInfoHistoryDac(), userContext)                        '会社情報DAC
            SelectDataEach(resultData, New NkyKoyouKbnDac(), userContext)                                       '企業単位情報DAC
            SelectDataEachHistory(resultData, New NkyFreeMidashiHistoryDac(), userContext)                      'フリー見出し情報DAC
            SelectDataEachHistory(resultData, New NkyFreeKoumokuHistoryDac(), userContext)                      'フリー項目情報DAC
            SelectDataEachHistory(resultData, New NkyCalenderHistoryDac(), userContext)                         'カレンダー情報DAC
            SelectDataEachHistory(resultData, New NkyKyuyoShikyuDayHistoryDac(), userContext)                'NkyKyuyoShikyuDayDAC
            SelectDataEachHistory(resultData, New NkyShoyoShikyuDayHistoryDac(), userContext)                'NkyShoyoShikyuDayDAC

            Return resultData

        Catch ex As Exception
            ' Any exception, including an InvalidCastException from a DirectCast in the helpers,
            ' is wrapped with the fixed message and the original as inner exception.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' 会社関連情報を取得します。
    ''' </summary>
    ''' <param name="resultData">会社情報（NkyKaishaInfoData）</param>
    ''' <param name="dac">会社関連DAC(INkyDac)</param>
    Private Sub SelectDataEach(ByVal resultData As NkyKaishaInfoData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' The two Nothing arguments fill the connection and transaction positions of
        ' INkyDac.SelectInfo, and SubSystemVersion goes in as the data version.
        Dim dsWork As DataSet
        '一覧に存在する値分パラメータを設定
        dsWork = dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            Nothing, _
            Nothing, _
            userContext.SubSystemVersion _
            )

        ' An ID matching no case drops the query result and leaves resultData unchanged.
        ' DirectCast throws if the returned DataSet is not of the named typed class.
        Select Case dac.TypeDataSetId
            Case "NkyBasicInfoData"
                resultData.NkyBasicInfoData = DirectCast(dsWork, NkyBasicInfoData)
            Case "NkyKoyouKbnData"
                resultData.NkyKoyouKbnData = DirectCast(dsWork, NkyKoyouKbnData)
            Case "NkyFreeMidashiData"
                resultData.NkyFreeMidashiData = DirectCast(dsWork, NkyFreeMidashiData)
            Case "NkyFreeKoumokuData"
                resultData.NkyFreeKoumokuData = DirectCast(dsWork, NkyFreeKoumokuData)
            Case "NkyCalenderData"
                resultData.NkyCalenderData = DirectCast(dsWork, NkyCalenderData)
            Case "NkyKyuyoShikyuDayData"
                resultData.NkyKyuyoShikyuDayData = DirectCast(dsWork, NkyKyuyoShikyuDayData)
            Case "NkyShoyoShikyuDayData"
                resultData.NkyShoyoShikyuDayData = DirectCast(dsWork, NkyShoyoShikyuDayData)

        End Select

    End Sub

    ''' <summary>
    ''' 会社の最新の会社履歴情報を取得します。
    ''' </summary>
    ''' <param name="resultData">会社情報（NkyKaishaInfoData）</param>
    ''' <param name="dac">会社関連DAC(INkyHistoryDac)</param>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyKaishaInfoData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' Same as SelectDataEach, except the fixed "00000000" string is passed in the StartYmd
        ' position, ahead of the connection and transaction.
        Dim dsWork As DataSet
        '一覧に存在する値分パラメータを設定
        dsWork = dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            "00000000", _
            Nothing, _
            Nothing, _
            userContext.SubSystemVersion _
            )

        ' If two DACs report the same ID, the later call in SelectData overwrites the earlier
        ' result.
        Select Case dac.TypeDataSetId
            Case "NkyBasicInfoData"
                resultData.NkyBasicInfoData = DirectCast(dsWork, NkyBasicInfoData)
            Case "NkyKoyouKbnData"
                resultData.NkyKoyouKbnData = DirectCast(dsWork, NkyKoyouKbnData)
            Case "NkyFreeMidashiData"
                resultData.NkyFreeMidashiData = DirectCast(dsWork, NkyFreeMidashiData)
            Case "NkyFreeKoumokuData"
                resultData.NkyFreeKoumokuData = DirectCast(dsWork, NkyFreeKoumokuData)
            Case "NkyCalenderData"
                resultData.NkyCalenderData = DirectCast(dsWork, NkyCalenderData)
            Case "NkyKyuyoShikyuDayData"
                resultData.NkyKyuyoShikyuDayData = DirectCast(dsWork, NkyKyuyoShikyuDayData)
            Case "NkyShoyoShikyuDayData"
                resultData.NkyShoyoShikyuDayData = DirectCast(dsWork, NkyShoyoShikyuDayData)

        End Select

    End Sub
#End Region

#Region "会社基本情報追加"
    ''' <summary>
    ''' 会社基本情報を追加します。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="NkyGetResult">会社基本情報</param>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal NkyGetResult As NkyKaishaInfoData) As NkyKaishaInfoData
        Try
            ' con.Open and BeginTransaction run outside the inner Try, so a SqlException from them
            ' reaches only the outer catch, with no rollback.
            Using con As SqlConnection = Connection.Create("Pap05DB")
                con.Open()
                Dim trans As SqlTransaction = con.BeginTransaction

                Try

                    ' All seven calls share trans, and each one deletes and then inserts its own
                    ' table. Nothing is committed until every call has succeeded.
                    DeleteInsertDataEachHistory(NkyGetResult, New NkyBasicInfoHistoryDac(), userContext, con, trans)                    '会社情報DAC
                    DeleteInsertDataEach(NkyGetResult, New NkyKoyouKbnDac(), userContext, con, trans)                                    '企業単位情報DAC
                    DeleteInsertDataEachHistory(NkyGetResult, New NkyFreeMidashiHistoryDac(), userContext, con, trans)                  'フリー見出し情報DAC
                    DeleteInsertDataEachHistory(NkyGetResult, New NkyFreeKoumokuHistoryDac(), userContext, con, trans)                  'フリー項目情報DAC
                    DeleteInsertDataEachHistory(NkyGetResult, New NkyCalenderHistoryDac(), userContext, con, trans)                     'カレンダー情報DAC
                    DeleteInsertDataEachHistory(NkyGetResult, New NkyKyuyoShikyuDayHistoryDac(), userContext, con, trans)            'NkyKyuyoShikyuDayDAC
                    DeleteInsertDataEachHistory(NkyGetResult, New NkyShoyoShikyuDayHistoryDac(), userContext, con, trans)            'NkyShoyoShikyuDayDAC

                    trans.Commit()
                    ' The object that was passed in is returned as is; it is not reread from the
                    ' database.
                    Return NkyGetResult

                Catch ex As Exception
                    ' A failure in any of the seven writes rolls back every table changed so far.
                    ' Callers therefore see either all tables replaced or none.
                    trans.Rollback()
                    Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
                Finally
                    If Not con Is Nothing Then
                        con.Close()
                    End If
                End Try
            End Using
        Catch ex As System.Data.SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' 会社関連情報を更新します。
    ''' </summary>
    ''' <param name="resultData">会社情報（NkyKaishaInfoData）</param>
    ''' <param name="dac">会社関連DAC(INkyDac)</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKaishaInfoData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' FindDataset picks the passed object's DataSet by the DAC's TypeDataSetId.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' When FindDataset returns Nothing, the table is skipped entirely and its existing rows
        ' are neither deleted nor replaced. Otherwise the delete runs first, even for an empty
        ' DataSet, and then the rows are inserted on the same con and trans, stamped with the
        ' user's UserID.
        If Not ds Is Nothing Then
            '削除
            dac.DeleteInfo( _
                       userContext.JimushoID, _
                       userContext.Komonsaki.NaibuID, _
                       con, _
                       trans, _
                       userContext.SubSystemVersion _
                       )

            '追加
            dac.InsertInfo( _
                    ds, _
                    con, _
                    trans, _
                    userContext.SubSystemVersion, _
                    userContext.User.UserID _
                    )

        End If

    End Sub

    ''' <summary>
    ''' 会社関連情報を履歴更新します。
    ''' </summary>
    ''' <param name="resultData">会社情報（NkyKaishaInfoData）</param>
    ''' <param name="dac">会社関連DAC(INkyHistoryDac)</param>
    Private Sub DeleteInsertDataEachHistory(ByVal resultData As NkyKaishaInfoData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' Like DeleteInsertDataEach, but the delete passes the fixed "00000000" string as
        ' StartYmd, so which rows go depends on each history DAC's own filter for that argument.
        If Not ds Is Nothing Then
            '削除
            dac.DeleteInfo( _
                       userContext.JimushoID, _
                       userContext.Komonsaki.NaibuID, _
                       "00000000", _
                       con, _
                       trans, _
                       userContext.SubSystemVersion _
                       )

            '追加
            dac.InsertInfo( _
                    ds, _
                    con, _
                    trans, _
                    userContext.SubSystemVersion, _
                    userContext.User.UserID _
                    )

        End If

    End Sub
#End Region

End Class
