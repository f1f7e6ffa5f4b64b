' Loads and saves the data sets used for payroll detail entry, for the office and NaibuID held in
' the user context. Read methods create a NkyKyuyoMeisaiInputResultData, or fill one the caller
' passes in, and hand each per-table DAC to a SelectDataEach overload. That overload uses the
' DAC's TypeDataSetId to decide which property receives the returned DataSet. Write methods open
' their own Pap05DB connection, send all table changes inside one transaction, and commit only
' when every statement succeeds. Failures inside the transaction are rethrown as Pap05DBException
' with the original exception kept as the inner exception.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Holds no fields and keeps no state between calls, so each public method opens its own connection
''' or DACs and stands alone.
''' </summary>
Public Class NkyKyuyoMeisaiInputResultDac
    Inherits Framework.DataAccess.DacBase

#Region "給与明細入力結果データを取得する"
    ''' <summary>
    ''' Loads every data set the entry screen needs in a fixed order: the history DAC first, then
    ''' the others as listed. Each SelectDataEach call is a separate query rather than part of one
    ''' transaction, and the first failure stops the remaining loads.
    ''' </summary>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData
        Try
            Dim resultData As New NkyKyuyoMeisaiInputResultData
            ' The DAC's interface picks the SelectDataEach overload at compile time; the
            ' INkyHistoryDac overload is the one that also passes JigyoStartYmd.
            Me.SelectDataEach(resultData, New NkyShainInfoHistoryDac, userContext)

            Me.SelectDataEach(resultData, New NkyKyuyoShikyubiDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)

            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiKintaiDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiShikyuDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiTankaDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiSonotaDac, userContext)
            Me.SelectDataEach(resultData, New NkyRyoritsuDac, userContext)
            Return resultData
        Catch ex As Exception
            ' Any exception from any of the nine loads, including a failed DirectCast inside
            ' SelectDataEach, ends up here and is rethrown with this message.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' Fetches one history-style DAC's data using the office, NaibuID and JigyoStartYmd from the
    ''' context, with Nothing for the two arguments before the version. Only a TypeDataSetId of
    ''' NkyShainInfoData is stored; for any other id the DataSet is fetched and then discarded
    ''' without error.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, Nothing, Nothing, userContext.SubSystemVersion)
        Select Case dac.TypeDataSetId
            Case "NkyShainInfoData"
                ' DirectCast throws InvalidCastException if the returned DataSet is not really an
                ' NkyShainInfoData; the public caller wraps that exception.
                resultData.NkyShainInfoData = DirectCast(ds, NkyShainInfoData)
        End Select
    End Sub

    ''' <summary>
    ''' Same dispatch for DACs whose SelectInfo takes no start date. The returned DataSet goes to
    ''' the property named by TypeDataSetId, and ids not listed here are silently ignored after the
    ''' query has run.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)
        Select Case dac.TypeDataSetId
            Case "NkyKyuyoMeisaiData"
                resultData.NkyKyuyoMeisaiData = DirectCast(ds, NkyKyuyoMeisaiData)

            Case "NkyKyuyoShikyubiData"
                resultData.NkyKyuyoShikyubiData = DirectCast(ds, NkyKyuyoShikyubiData)

            Case "NkyKyuyoMeisaiData"
                resultData.NkyKyuyoMeisaiData = DirectCast(ds, NkyKyuyoMeisaiData)

            Case "NkyKyuyoMeisaiKintaiData"
                resultData.NkyKyuyoMeisaiKintaiData = DirectCast(ds, NkyKyuyoMeisaiKintaiData)

            Case "NkyKyuyoMeisaiShikyuData"
                resultData.NkyKyuyoMeisaiShikyuData = DirectCast(ds, NkyKyuyoMeisaiShikyuData)

            Case "NkyKyuyoMeisaiKojoData"
                resultData.NkyKyuyoMeisaiKojoData = DirectCast(ds, NkyKyuyoMeisaiKojoData)

            Case "NkyKyuyoMeisaiTankaData"
                resultData.NkyKyuyoMeisaiTankaData = DirectCast(ds, NkyKyuyoMeisaiTankaData)

            Case "NkyKyuyoMeisaiSonotaData"
                resultData.NkyKyuyoMeisaiSonotaData = DirectCast(ds, NkyKyuyoMeisaiSonotaData)

            Case "NkyRyoritsuData"
                ' NkyRyoritsuData is assigned the plain DataSet with no cast, so no type check
                ' happens for this id.
                resultData.NkyRyoritsuData = ds
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Reads payroll info for one KanriID, payment date and selected month into a new result.
    ''' NkyShainKyuyoInfoData is the only property this method populates.
    ''' </summary>
    Public Function SelectShainData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As NkyKyuyoMeisaiInputResultData
        Try
            Dim dac As New NkyKyuyoMeisaiInputDac
            Dim resultData As New NkyKyuyoMeisaiInputResultData
            ' The business date is passed as its culture-dependent short date string with every
            ' slash removed. Under a yyyy/MM/dd culture this gives an eight-digit yyyyMMdd value;
            ' other cultures produce other layouts.
            resultData.NkyShainKyuyoInfoData = dac.SelectShainInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.KanriID, userContext.GyomuDate.ToShortDateString.Replace("/", ""), params.Shikyubi, params.SelectedTsuki, userContext.JigyoStartYmd, Nothing, Nothing, userContext.SubSystemVersion)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function


    ''' <summary>
    ''' Reloads only the NkyKyuyoMeisaiDac data set through the SelectDataEach dispatch and leaves
    ''' the other properties of the new result unset.
    ''' </summary>
    Public Function SelectMeisaiData(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData
        Try
            Dim resultData As New NkyKyuyoMeisaiInputResultData
            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reads detail rows filtered by month, kai and kairiId through SelectInfo2; unlike the
    ''' SelectInfo path, no SubSystemVersion is passed.
    ''' </summary>
    Public Function SelectMeisaiData2(ByVal userContext As NkyUserContextData, ByVal Tsuki As Integer, ByVal kai As Integer, ByVal kairiId As Integer) As NkyKyuyoMeisaiInputResultData
        Try
            Dim resultData As New NkyKyuyoMeisaiInputResultData
            resultData.NkyKyuyoMeisaiData = New NkyKyuyoMeisaiDac().SelectInfo2(userContext.JimushoID, userContext.Komonsaki.NaibuID, Tsuki, kai, kairiId, Nothing, Nothing)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function


#Region "給与明細月別勤怠手当特殊データを読込む"
    ''' <summary>
    ''' Fills the caller's result in place instead of returning a new one. NkyShainKyuyoInfoData is
    ''' overwritten from KanriID, KoyouKbnID and the selected month, then three line data sets are
    ''' reloaded over what the caller held. If a later load fails, the assignments already made stay
    ''' in the caller's object.
    ''' </summary>
    Public Sub SelectShainKyuyoKomoku(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal result As NkyKyuyoMeisaiInputResultData)
        Try
            Dim dac As New NkyKyuyoMeisaiInputDac
            result.NkyShainKyuyoInfoData = dac.SelectMesaiKintaiTankaInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.KanriID, params.KoyouKbnID, params.SelectedTsuki, Nothing, Nothing, 0)

            Me.SelectDataEach(result, New NkyKyuyoMeisaiShikyuDac, userContext)
            Me.SelectDataEach(result, New NkyKyuyoMeisaiKojoDac, userContext)
            Me.SelectDataEach(result, New NkyKyuyoMeisaiSonotaDac, userContext)
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Sub
#End Region

#Region "給与計算結果を登録する"
    ''' <summary>
    ''' Writes the calculation result as one SQL batch in one transaction. Six detail tables are
    ''' inserted, then M_NkyKyuyoShikyubi rows for this office and NaibuID are deleted and
    ''' re-inserted from the supplied rows. Every data set property used here must be non-null; a
    ''' missing one throws inside the inner Try, which rolls back and wraps the error.
    ''' </summary>
    Public Function InsertData(ByVal userContext As NkyUserContextData, ByVal nkyResult As NkyKyuyoMeisaiInputResultData) As Integer
        Dim con As SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction
            Try
                ' Each DataTable is bound under the same name that its generated INSERT reads
                ' from, so the names in params.Add and in GetInsertSqlForUserTableType must stay
                ' in step.
                Dim params As New ParameterCollection
                params.Add("@JimushoID", userContext.JimushoID)
                params.Add("@NaibuID", userContext.Komonsaki.NaibuID)


                params.Add("@NkyKyuyoMeisai", nkyResult.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai, True, 0)
                params.Add("@NkyKyuyoMeisaiKintai", nkyResult.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai, True, 0)
                params.Add("@NkyKyuyoMeisaiShikyu", nkyResult.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu, True, 0)
                params.Add("@NkyKyuyoMeisaiKojo", nkyResult.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo, True, 0)
                params.Add("@NkyKyuyoMeisaiTanka", nkyResult.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka, True, 0)
                params.Add("@NkyKyuyoMeisaiSonota", nkyResult.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota, True, 0)

                params.Add("@NkyKyuyoShikyubi", nkyResult.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi, True, 0)

                params.Add("@LastUpdateUserID", userContext.User.UserID)

                Dim sql As New StringBuilder
                sql.AppendLine(Me.GetInsertSqlForUserTableType(nkyResult.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai, "@NkyKyuyoMeisai", True))
                sql.AppendLine(Me.GetInsertSqlForUserTableType(nkyResult.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai, "@NkyKyuyoMeisaiKintai", True))
                sql.AppendLine(Me.GetInsertSqlForUserTableType(nkyResult.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu, "@NkyKyuyoMeisaiShikyu", True))
                sql.AppendLine(Me.GetInsertSqlForUserTableType(nkyResult.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo, "@NkyKyuyoMeisaiKojo", True))
                sql.AppendLine(Me.GetInsertSqlForUserTableType(nkyResult.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka, "@NkyKyuyoMeisaiTanka", True))
                sql.AppendLine(Me.GetInsertSqlForUserTableType(nkyResult.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota, "@NkyKyuyoMeisaiSonota", True))

                ' The DELETE has to come before the shikyubi INSERT in the batch; swapping the two
                ' would remove the rows just inserted and leave the table empty for this office.
                sql.AppendLine("DELETE FROM M_NkyKyuyoShikyubi ")
                sql.AppendLine("      WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
                sql.AppendLine(Me.GetInsertSqlForUserTableType(nkyResult.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi, "@NkyKyuyoShikyubi", True))

                ' One ExecInsert call carries the whole batch under trans, so a failure in any
                ' statement leaves nothing committed once Rollback runs.
                MyBase.ExecInsert(con, trans, sql.ToString(), params, 0)
                trans.Commit()
            Catch ex As Exception
                ' Rollback needs the connection still open, which is why Close sits in the Finally
                ' that follows rather than before this point.
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            ' Only a SqlException from Connection.Create, Open or BeginTransaction reaches here.
            ' Other exceptions at that stage propagate unwrapped, and errors from the batch were
            ' already wrapped by the inner Catch.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                ' Dispose follows the Close done in the inner Finally. When Open itself failed,
                ' the inner Try was never entered and only Dispose runs.
                con.Dispose()
            End If
        End Try
    End Function
#End Region

#Region "給与計算結果で更新する"
    ''' <summary>
    ''' Updates the six detail tables as one UPDATE batch in one transaction. When
    ''' KyuyoCalcResultData is present, three employee tables are updated in the same batch. A
    ''' Nothing resultData skips every statement.
    ''' </summary>
    Public Function UpdateData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyKyuyoMeisaiInputResultData) As Integer
        Dim con As SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction
            Try
                If resultData IsNot Nothing Then
                    Dim params As New ParameterCollection
                    Dim sql As New StringBuilder

                    ' Statement order is Meisai, Kintai, Tanka, Shikyu, Kojo, Sonota. Each
                    ' parameter is added next to the SQL that reads it, so the names stay paired.
                    params.Add("@NkyKyuyoMeisai", resultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai, True, 0)
                    sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai, "@NkyKyuyoMeisai", True))

                    params.Add("@NkyKyuyoMeisaiKintai", resultData.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai, True, 0)
                    sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai, "@NkyKyuyoMeisaiKintai", True))

                    params.Add("@NkyKyuyoMeisaiTanka", resultData.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka, True, 0)
                    sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka, "@NkyKyuyoMeisaiTanka", True))

                    params.Add("@NkyKyuyoMeisaiShikyu", resultData.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu, True, 0)
                    sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu, "@NkyKyuyoMeisaiShikyu", True))

                    params.Add("@NkyKyuyoMeisaiKojo", resultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo, True, 0)
                    sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo, "@NkyKyuyoMeisaiKojo", True))

                    params.Add("@NkyKyuyoMeisaiSonota", resultData.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota, True, 0)
                    sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota, "@NkyKyuyoMeisaiSonota", True))

                    If resultData.KyuyoCalcResultData IsNot Nothing Then
                        ' Sets NenchoRendoTaishoKbn to True on every employee row before sending.
                        ' This changes the caller's DataTable, so the flag stays set in memory
                        ' even if the update later rolls back.
                        For Each row As NkyShainInfoData.M_NkyShainInfoRow In DirectCast(resultData.KyuyoCalcResultData.ShainInfoData.M_NkyShainInfo, DataTable).Rows
                            row.NenchoRendoTaishoKbn = True
                        Next

                        params.Add("@NkyShainInfo", resultData.KyuyoCalcResultData.ShainInfoData.M_NkyShainInfo, True, 0)
                        sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.KyuyoCalcResultData.ShainInfoData.M_NkyShainInfo, "@NkyShainInfo", True))

                        params.Add("@NkyShainTsukinTeiki", resultData.KyuyoCalcResultData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki, True, 0)
                        sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.KyuyoCalcResultData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki, "@NkyShainTsukinTeiki", True))

                        params.Add("@NkyShainKyuyoShikyubi", resultData.KyuyoCalcResultData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, True, 0)
                        sql.AppendLine(Me.GetUpdateSQLForUserTableType(resultData.KyuyoCalcResultData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, "@NkyShainKyuyoShikyubi", True))
                    End If

                    ' Added once after all table parameters, as a single value for the whole
                    ' batch.
                    params.Add("@LastUpdateUserID", userContext.User.UserID)
                    MyBase.ExecUpdate(con, trans, sql.ToString, params, 0)

                End If

                ' Also reached when resultData is Nothing, which commits a transaction that ran no
                ' statements.
                trans.Commit()
            Catch ex As Exception
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            ' As in InsertData, only a SqlException from setting up the connection or transaction
            ' arrives here.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try
    End Function
#End Region

#Region "明細データ登録処理"
    ''' <summary>
    ''' Inserts the one data set that resultData returns for the DAC's TypeDataSetId, using the
    ''' caller's connection and transaction. Nothing is written if no such data set is found. For
    ''' NkyKyuyoShikyubiData the existing office rows are deleted first, the same replace-all
    ''' behaviour InsertData uses.
    ''' </summary>
    Private Sub InsertDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If ds IsNot Nothing Then
            If "NkyKyuyoShikyubiData".Equals(dac.TypeDataSetId) Then
                dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            End If

            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' History-DAC counterpart of the overload above; it only inserts and never deletes first.
    ''' </summary>
    Private Sub InsertDataEach(ByVal resultData As NkyKyuyoMeisaiInputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If ds IsNot Nothing Then
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

#End Region

#Region "給与計算未登録明細を削除する"
    ''' <summary>
    ''' 給与計算未登録明細を削除する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテクストデータ</param>
    Public Function DeleteMitorokuMeisai(ByVal userContext As NkyUserContextData) As Integer
        Dim con As SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction
            Try
                Dim dac As New NkyKyuyoMeisaiInputDac
                Dim tableName As String
                ' Deletes from the six detail tables one at a time under the same transaction, in
                ' the order of this array. A failure in any table rolls back the tables already
                ' processed.
                For Each tableName In New String() {"T_NkyKyuyoMeisai", "T_NkyKyuyoMeisaiKintai", "T_NkyKyuyoMeisaiShikyu", "T_NkyKyuyoMeisaiKojo", "T_NkyKyuyoMeisaiSonota", "T_NkyKyuyoMeisaiTanka"}
                    dac.DeleteMitorokuMeisaiInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, tableName, con, trans, userContext.SubSystemVersion)
                Next
                ' The input-flag update runs only after all six deletes succeed and commits
                ' together with them, so the flag and the detail rows change as one unit.
                dac.UpdateInputFlg(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.User.UserID, con, trans, userContext.SubSystemVersion)

                trans.Commit()
            Catch ex As Exception
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            ' Only a SqlException from connection or transaction setup reaches here, as in the
            ' other write methods.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try
    End Function
#End Region

End Class
