' Loads and saves the Shikyubi settings held in an NkyShikyubiInputResultData for the current user
' context. It uses the Kyuyo tables and DACs when kyuyoShoyoKbn is "0" and the Shoyo ones when it
' is "1". SelectData fills a result by merging each DAC's rows into the result dataset with the
' same TypeDataSetId, and DeleteInsertShikyubiData or DeleteInsertShainShikyubiData later write
' such a result back by deleting the stored rows and reinserting the dataset. The IkkatsuUpdate
' methods copy a Shikyubi value to every other eligible employee in one UPDATE ... FROM statement,
' and UpdateMeisaiShikyubi sets one Meisai key directly. Every write method opens its own Pap05DB
' connection and transaction, commits on success, and on any exception rolls back and rethrows it
' wrapped in Pap05DBException.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与・賞与支給日入力結果データアクセスクラスです
''' </summary>
<ClassVersion("10.1.1")> _
Public Class NkyShikyubiInputResultDac
    Inherits DacBase

#Region "SELECT関連"
    ''' <summary>
    ''' 給与・賞与支給日入力結果情報を検索し、検索結果を返します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="kyuyoShoyoKbn">「0：給与」または「1：賞与」</create>
    ''' <param name="isNeedShainShikyubi">支給日一括設定または未設定社員を取得するか否か</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <returns>給与・賞与支給日入力結果データ</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData _
        , ByVal kyuyoShoyoKbn As String, ByVal isNeedShainShikyubi As Boolean _
        , ByVal kanriID As Integer) As NkyShikyubiInputResultData

        ' Any exception from a DAC or from the branch tests surfaces as Pap05DBException, so
        ' callers never receive a partly filled result. This includes a kyuyoShoyoKbn of Nothing,
        ' because calling Equals on it throws.
        Try
            ' The result starts with no loaded rows, and each SelectDataEach call below merges one
            ' more DAC's rows into it. The NkyShikyuKbnDac rows are loaded whatever the kind, so
            ' for a kyuyoShoyoKbn other than "0" or "1" the result holds only those.
            Dim result As New NkyShikyubiInputResultData

            ' データセットへの値取得・設定
            SelectDataEach(result, New NkyShikyuKbnDac, userContext)
            ' String.Equals is an exact ordinal comparison, so values such as " 0" or "00" match
            ' neither branch and load nothing further.
            If kyuyoShoyoKbn.Equals("0") Then
                SelectDataEach(result, New NkyKyuyoShikyubiDac, userContext)
                ' The per-employee rows, filtered by kanriID, are fetched only when the caller
                ' asks for them. Otherwise the matching dataset in the result stays as
                ' NkyShikyubiInputResultData created it.
                If isNeedShainShikyubi Then
                    SelectDataEach(result, New NkyShainKyuyoShikyubiShainDac, userContext, kanriID)
                End If
            ElseIf kyuyoShoyoKbn.Equals("1") Then
                SelectDataEach(result, New NkyShoyoShikyubiDac, userContext)
                If isNeedShainShikyubi Then
                    SelectDataEach(result, New NkyShainShoyoShikyubiShainDac, userContext, kanriID)
                End If
            End If

            Return result
        Catch e As Exception
            ' The original exception is kept as the inner exception, so the database error stays
            ' available to whoever catches Pap05DBException.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
        End Try
    End Function

    ''' <summary>
    ''' 給与・賞与支給日入力結果情報を取得します
    ''' </summary>
    ''' <param name="resultData">結果データ</create>
    ''' <param name="dac">DACオブジェクト</create>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <remarks>
    ''' </remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShikyubiInputResultData _
        , ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)

        ' Finds the result dataset keyed by the DAC's TypeDataSetId and merges the DAC's rows into
        ' it. The two Nothing arguments leave those SelectInfo filters unset, and every filter
        ' value is taken from userContext. If FindDataset finds nothing for that id, the Merge
        ' call throws and SelectData reports it as Pap05DBException.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                            Nothing, Nothing, userContext.SubSystemVersion) _
        )
    End Sub

    ''' <summary>
    ''' 支給日一括設定社員または未設定社員データを取得します
    ''' </summary>
    ''' <param name="resultData">結果データ</create>
    ''' <param name="dac">DACオブジェクト</create>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <remarks>
    ''' </remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShikyubiInputResultData _
        , ByVal dac As INkyShainDac, ByVal userContext As NkyUserContextData _
        , ByVal kanriID As Integer)

        ' Works like the INkyDac overload, except that kanriID is also passed to SelectInfo. The
        ' compiler picks this overload whenever the DAC is an INkyShainDac and a fourth argument
        ' is given, as in SelectData.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                            kanriID, Nothing, Nothing, userContext.SubSystemVersion) _
        )
    End Sub
#End Region

#Region "UPDATE関連"
    ''' <summary>
    ''' 給与・賞与支給日入力結果情報を削除・登録します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="kyuyoShoyoKbn">「0：給与」または「1：賞与」</create>
    ''' <remarks>
    ''' </remarks>
    Public Function DeleteInsertShikyubiData(ByVal userContext As NkyUserContextData _
        , ByVal shikyubiInputData As NkyShikyubiInputResultData _
        , ByVal kyuyoShoyoKbn As String) As Integer

        ' Declared before the Try so the outer Finally can still dispose it when Create or Open
        ' throws.
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            ' A SqlException from Open is wrapped by the outer Catch. Exceptions of other types
            ' raised here leave the method unwrapped, after the connection is disposed.
            con = Connection.Create("Pap05DB")
            con.Open()

            ' The delete and the insert done below share this transaction, so either both take
            ' effect or neither does.
            Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()
            Try
                ' For a kyuyoShoyoKbn other than "0" or "1" nothing is written, and an empty
                ' transaction is committed.
                If kyuyoShoyoKbn.Equals("0") Then
                    DeleteInsertDataEach(shikyubiInputData, New NkyKyuyoShikyubiDac, userContext, con, tran)
                ElseIf kyuyoShoyoKbn.Equals("1") Then
                    DeleteInsertDataEach(shikyubiInputData, New NkyShoyoShikyubiDac, userContext, con, tran)
                End If

                ' Reached only after both DeleteInfo and InsertInfo have returned without
                ' throwing.
                tran.Commit()
            Catch e As Exception
                ' Rolling back also undoes the delete, so a failed insert never leaves the stored
                ' rows removed.
                tran.Rollback()
                ' Pap05DBException is not a SqlException, so the outer Catch does not wrap it a
                ' second time. It passes through the outer Finally, which disposes the connection.
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
            Finally
                If con IsNot Nothing Then
                    ' The connection is closed here and disposed in the outer Finally, so it is
                    ' released on both the success path and the failure path. Calling Close on a
                    ' SqlConnection that is already closed does nothing.
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' 支給日一括設定社員データの削除・登録を行います
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="shikyubiInputData">支給日入力結果データ</param>
    ''' <param name="kyuyoShoyoKbn">「0：給与」または「1：賞与」</param>
    ''' <returns>更新件数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertShainShikyubiData(ByVal userContext As NkyUserContextData _
        , ByVal shikyubiInputData As NkyShikyubiInputResultData _
        , ByVal kyuyoShoyoKbn As String, ByVal kanriID As Integer) As Integer

        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()

            Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()
            Try
                ' Same flow as DeleteInsertShikyubiData, but it uses the per-employee DACs and
                ' passes kanriID through to their DeleteInfo.
                If kyuyoShoyoKbn.Equals("0") Then
                    DeleteInsertDataEach(shikyubiInputData _
                        , New NkyShainKyuyoShikyubiShainDac, userContext, kanriID, con, tran)
                ElseIf kyuyoShoyoKbn.Equals("1") Then
                    DeleteInsertDataEach(shikyubiInputData _
                        , New NkyShainShoyoShikyubiShainDac, userContext, kanriID, con, tran)
                End If

                ' Both the delete and the insert for the chosen DAC are committed together.
                tran.Commit()
            Catch e As Exception
                ' Undoes the per-employee delete as well as any partial insert before rethrowing.
                tran.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' 給与・賞与支給日入力結果情報を削除・登録します
    ''' </summary>
    ''' <param name="ResultData">結果データ</create>
    ''' <param name="dac">DACオブジェクト</create>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="con">SQLコネクション</create>
    ''' <param name="trans">SQLトランザクション</create>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal ResultData As NkyShikyubiInputResultData _
                                    , ByVal dac As INkyDac, ByVal userContext As NkyUserContextData _
                                    , ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' Takes the dataset that SelectData filled for this DAC's TypeDataSetId, after the caller
        ' has edited it.
        Dim ds As DataSet = ResultData.FindDataset(dac.TypeDataSetId)
        ' When the result holds no dataset for this DAC, the step is skipped entirely and the
        ' stored rows are left untouched instead of deleted.
        If ds IsNot Nothing Then
            ' The delete runs before the insert so the stored rows end up matching ds. Both calls
            ' use the caller's con and trans, so the caller's Commit or Rollback covers them. If
            ' ds has no rows, the delete still runs.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                con, trans, userContext.SubSystemVersion)
            ' The current user's UserID goes to InsertInfo with the rows of ds.
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

    ''' <summary>
    ''' 支給日一括設定社員データの削除・登録を行います
    ''' </summary>
    ''' <param name="ResultData">結果データ</create>
    ''' <param name="dac">DACオブジェクト</create>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <param name="con">SQLコネクション</create>
    ''' <param name="trans">SQLトランザクション</create>
    ''' <remarks />
    Private Sub DeleteInsertDataEach(ByVal ResultData As NkyShikyubiInputResultData _
                                    , ByVal dac As INkyShainDac, ByVal userContext As NkyUserContextData _
                                    , ByVal kanriID As Integer, ByVal con As SqlClient.SqlConnection _
                                    , ByVal trans As SqlClient.SqlTransaction)

        ' Same lookup as the INkyDac overload. A missing dataset again means nothing is deleted or
        ' inserted.
        Dim ds As DataSet = ResultData.FindDataset(dac.TypeDataSetId)
        If ds IsNot Nothing Then
            ' Unlike the INkyDac overload, kanriID is also passed to DeleteInfo, on the caller's
            ' transaction.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                kanriID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub
#End Region

#Region "IkkatsuUpdate関連"
    ''' <summary>
    ''' 給与支給日を一括更新します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="tsuki">対象年月</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function IkkatsuUpdateShainKyuyoShikyubi(ByVal userContext As NkyUserContextData _
                                            , ByVal tsuki As Integer, ByVal kanriID As Integer) As Integer
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()

            Dim result As Integer
            Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()
            Try
                ' The SQL is built only from constant fragments, and every caller-supplied value
                ' reaches it through prm as a parameter.
                Dim strSQL As New Text.StringBuilder
                Dim prm As New ParameterCollection

                ' SQL作成
                strSQL.Append("UPDATE M_NkyShainKyuyoShikyubi ")
                ' A target row gets the M_NkyKyuyoShikyubi value only when its ShikyubiKbn is 0.
                ' Other target rows keep their Shikyubi but are still stamped with
                ' LastUpdateUserID and LastUpdateTime, and they are counted in the result. For
                ' example, if employee A has ShikyubiKbn 0 and B has 1, only A's date changes, yet
                ' the method returns 2.
                strSQL.Append("SET Shikyubi = CASE ShikyubiKbn WHEN 0 THEN subQuery.Shikyubi ELSE M_NkyShainKyuyoShikyubi.Shikyubi END, ")
                strSQL.Append("LastUpdateUserID = @UserID, ")
                strSQL.Append("LastUpdateTime = GETDATE() ")
                ' The subquery pairs each M_NkyShainInfo employee with the M_NkyKyuyoShikyubi row
                ' for @Tsuki and Kai 1, and with that employee's T_NkyKyuyoMeisai row if one
                ' exists.
                strSQL.Append("FROM ( ")
                strSQL.Append("    SELECT M_NkyShainInfo.JimushoID, M_NkyShainInfo.NaibuID, ")
                strSQL.Append("           M_NkyShainInfo.KanriID, M_NkyKyuyoShikyubi.Tsuki, ")
                strSQL.Append("           M_NkyKyuyoShikyubi.Kai, M_NkyKyuyoShikyubi.Shikyubi, ")
                strSQL.Append("           M_NkyShainInfo.TaishokuYmd, T_NkyKyuyoMeisai.LockFlg ")
                strSQL.Append("    FROM M_NkyShainInfo ")
                strSQL.Append("    INNER JOIN M_NkyKyuyoShikyubi ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = M_NkyKyuyoShikyubi.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = M_NkyKyuyoShikyubi.NaibuID ")
                strSQL.Append("    AND M_NkyKyuyoShikyubi.Tsuki = @Tsuki ")
                strSQL.Append("    AND M_NkyKyuyoShikyubi.Kai = 1 ")
                ' ISNULL maps an employee without a ShikyuKbnID to the ShikyuKbnID 0 row. An
                ' employee whose ShikyuKbnID has no M_NkyKyuyoShikyubi row for that Tsuki drops
                ' out of the INNER JOIN and is not updated.
                strSQL.Append("    AND ISNULL(M_NkyShainInfo.ShikyuKbnID, 0) = M_NkyKyuyoShikyubi.ShikyuKbnID ")
                ' The LEFT JOIN keeps employees that have no T_NkyKyuyoMeisai row for @Tsuki and
                ' Kai 1. Their LockFlg is then null, and the ISNULL test below treats it as
                ' unlocked.
                strSQL.Append("    LEFT JOIN T_NkyKyuyoMeisai ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
                strSQL.Append("    AND M_NkyShainInfo.KanriID = T_NkyKyuyoMeisai.KanriID ")
                strSQL.Append("    AND T_NkyKyuyoMeisai.Tsuki = @Tsuki ")
                strSQL.Append("    AND T_NkyKyuyoMeisai.Kai = 1 ")
                strSQL.Append(" ) subQuery ")
                strSQL.Append("WHERE ")
                strSQL.Append("M_NkyShainKyuyoShikyubi.JimushoID = subQuery.JimushoID ")
                strSQL.Append("AND M_NkyShainKyuyoShikyubi.NaibuID = subQuery.NaibuID ")
                strSQL.Append("AND M_NkyShainKyuyoShikyubi.KanriID = subQuery.KanriID ")
                ' Matching Tsuki and Kai through subQuery limits the update to each employee's
                ' M_NkyShainKyuyoShikyubi row for @Tsuki and Kai 1. Rows for other months or Kai
                ' stay as they are.
                strSQL.Append("AND M_NkyShainKyuyoShikyubi.Tsuki = subQuery.Tsuki ")
                strSQL.Append("AND M_NkyShainKyuyoShikyubi.Kai = subQuery.Kai ")
                strSQL.Append("AND M_NkyShainKyuyoShikyubi.JimushoID = @JimushoID ")
                strSQL.Append("AND M_NkyShainKyuyoShikyubi.NaibuID = @NaibuID ")
                ' The row whose KanriID equals the passed kanriID is left alone, and every other
                ' matching employee in this JimushoID and NaibuID is updated. For example, with
                ' kanriID 5 and employees 3, 5 and 7, only 3 and 7 can change.
                strSQL.Append("AND NOT M_NkyShainKyuyoShikyubi.KanriID = @KanriID ")
                ' Employees with any TaishokuYmd value are skipped.
                strSQL.Append("AND subQuery.TaishokuYmd IS Null ")
                ' Employees whose Meisai row has a non-zero LockFlg are skipped. A missing Meisai
                ' row counts as LockFlg 0.
                strSQL.Append("AND ISNULL(subQuery.LockFlg, 0) = 0 ")

                ' パラータ設定
                prm.Add("@JimushoID", userContext.JimushoID)
                prm.Add("@NaibuID", userContext.Komonsaki.NaibuID)
                prm.Add("@KanriID", kanriID)
                ' One @Tsuki parameter serves both the M_NkyKyuyoShikyubi join and the
                ' T_NkyKyuyoMeisai join.
                prm.Add("@Tsuki", tsuki)
                prm.Add("@UserID", userContext.User.UserID)

                ' 更新実行
                result = ExecUpdate(con, tran, strSQL.ToString, prm, userContext.SubSystemVersion)

                ' The count from ExecUpdate is returned only after Commit, so any number the
                ' caller receives describes committed changes. The inner Finally still closes the
                ' connection after the Return.
                tran.Commit()

                Return result
            Catch e As Exception
                tran.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Function

    ''' <summary>
    ''' 賞与支給日を一括更新します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="kai">対象回</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function IkkatsuUpdateShainShoyoShikyubi(ByVal userContext As NkyUserContextData _
                                            , ByVal kai As Integer, ByVal kanriID As Integer) As Integer
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()

            Dim result As Integer
            Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()
            Try
                Dim strSQL As New Text.StringBuilder
                Dim prm As New ParameterCollection

                ' SQL作成
                strSQL.Append("UPDATE M_NkyShainShoyoShikyubi ")
                ' Same rule as the Kyuyo version: only rows with ShikyubiKbn 0 take the new value,
                ' but every matching row is stamped and counted.
                strSQL.Append("SET Shikyubi = CASE ShikyubiKbn WHEN 0 THEN subQuery.Shikyubi ELSE M_NkyShainShoyoShikyubi.Shikyubi END, ")
                strSQL.Append("LastUpdateUserID = @UserID, ")
                strSQL.Append("LastUpdateTime = GETDATE() ")
                strSQL.Append("FROM ( ")
                strSQL.Append("    SELECT M_NkyShainInfo.JimushoID, M_NkyShainInfo.NaibuID, ")
                strSQL.Append("           M_NkyShainInfo.KanriID, M_NkyShoyoShikyubi.Tsuki, ")
                strSQL.Append("           M_NkyShoyoShikyubi.Kai, M_NkyShoyoShikyubi.Shikyubi, ")
                strSQL.Append("           M_NkyShainInfo.TaishokuYmd, T_NkyShoyoMeisai.LockFlg ")
                strSQL.Append("    FROM M_NkyShainInfo ")
                strSQL.Append("    INNER JOIN M_NkyShoyoShikyubi ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = M_NkyShoyoShikyubi.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = M_NkyShoyoShikyubi.NaibuID ")
                ' On the Shoyo side rows are selected by @Kai with Tsuki fixed at 0, so each call
                ' affects a single Kai across all eligible employees.
                strSQL.Append("    AND M_NkyShoyoShikyubi.Tsuki = 0 ")
                strSQL.Append("    AND M_NkyShoyoShikyubi.Kai = @Kai ")
                strSQL.Append("    AND ISNULL(M_NkyShainInfo.ShikyuKbnID, 0) = M_NkyShoyoShikyubi.ShikyuKbnID ")
                strSQL.Append("    LEFT JOIN T_NkyShoyoMeisai ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = T_NkyShoyoMeisai.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = T_NkyShoyoMeisai.NaibuID ")
                strSQL.Append("    AND M_NkyShainInfo.KanriID = T_NkyShoyoMeisai.KanriID ")
                ' The Meisai join uses the same Tsuki 0 and @Kai, so LockFlg comes from the Meisai
                ' row for that Kai.
                strSQL.Append("    AND T_NkyShoyoMeisai.Tsuki = 0 ")
                strSQL.Append("    AND T_NkyShoyoMeisai.Kai = @Kai ")
                strSQL.Append(" ) subQuery ")
                strSQL.Append("WHERE ")
                strSQL.Append("M_NkyShainShoyoShikyubi.JimushoID = subQuery.JimushoID ")
                strSQL.Append("AND M_NkyShainShoyoShikyubi.NaibuID = subQuery.NaibuID ")
                strSQL.Append("AND M_NkyShainShoyoShikyubi.KanriID = subQuery.KanriID ")
                strSQL.Append("AND M_NkyShainShoyoShikyubi.Tsuki = subQuery.Tsuki ")
                strSQL.Append("AND M_NkyShainShoyoShikyubi.Kai = subQuery.Kai ")
                strSQL.Append("AND M_NkyShainShoyoShikyubi.JimushoID = @JimushoID ")
                strSQL.Append("AND M_NkyShainShoyoShikyubi.NaibuID = @NaibuID ")
                strSQL.Append("AND NOT M_NkyShainShoyoShikyubi.KanriID = @KanriID ")
                strSQL.Append("AND subQuery.TaishokuYmd IS Null ")
                strSQL.Append("AND ISNULL(subQuery.LockFlg, 0) = 0 ")

                ' パラータ設定
                prm.Add("@JimushoID", userContext.JimushoID)
                prm.Add("@NaibuID", userContext.Komonsaki.NaibuID)
                prm.Add("@KanriID", kanriID)
                ' @Kai is used in both joins. This statement has no @Tsuki parameter because Tsuki
                ' is the literal 0.
                prm.Add("@Kai", kai)
                prm.Add("@UserID", userContext.User.UserID)

                ' 更新実行
                result = ExecUpdate(con, tran, strSQL.ToString, prm, userContext.SubSystemVersion)

                tran.Commit()

                Return result
            Catch e As Exception
                tran.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Function

    ''' <summary>
    ''' 給与明細の支給日を一括更新します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="tsuki">対象年月</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <param name="updateMitorokuMeisaiOnlyFlg">作成区分が未作成のみを一括更新対象とするフラグ</create>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function IkkatsuUpdateKyuyoMeisaiShikyubi(ByVal userContext As NkyUserContextData _
                                            , ByVal tsuki As Integer, ByVal kanriID As Integer _
                                            , ByVal updateMitorokuMeisaiOnlyFlg As Boolean) As Integer
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()

            Dim result As Integer
            Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()
            Try
                Dim strSQL As New Text.StringBuilder
                Dim prm As New ParameterCollection

                ' SQL作成
                strSQL.Append("UPDATE T_NkyKyuyoMeisai ")
                ' Copies each employee's own M_NkyShainKyuyoShikyubi value into T_NkyKyuyoMeisai
                ' without checking ShikyubiKbn. Because it reads the per-employee table as stored,
                ' an IkkatsuUpdateShainKyuyoShikyubi change reaches the Meisai rows only if it has
                ' been committed before this call.
                strSQL.Append("SET Shikyubi = subQuery.Shikyubi, ")
                strSQL.Append("LastUpdateUserID = @UserID, ")
                strSQL.Append("LastUpdateTime = GETDATE() ")
                strSQL.Append("FROM ( ")
                strSQL.Append("    SELECT M_NkyShainInfo.JimushoID, M_NkyShainInfo.NaibuID, ")
                strSQL.Append("           M_NkyShainInfo.KanriID, M_NkyShainKyuyoShikyubi.Tsuki, ")
                strSQL.Append("           M_NkyShainKyuyoShikyubi.Kai, M_NkyShainKyuyoShikyubi.Shikyubi, ")
                strSQL.Append("           M_NkyShainInfo.TaishokuYmd, T_NkyKyuyoMeisai.LockFlg, ")
                strSQL.Append("           T_NkyKyuyoMeisai.MeisaiMakingKbn ")
                strSQL.Append("    FROM M_NkyShainInfo ")
                strSQL.Append("    INNER JOIN M_NkyShainKyuyoShikyubi ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = M_NkyShainKyuyoShikyubi.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = M_NkyShainKyuyoShikyubi.NaibuID ")
                strSQL.Append("    AND M_NkyShainInfo.KanriID = M_NkyShainKyuyoShikyubi.KanriID ")
                strSQL.Append("    AND M_NkyShainKyuyoShikyubi.Tsuki = @Tsuki ")
                strSQL.Append("    AND M_NkyShainKyuyoShikyubi.Kai = 1 ")
                ' This is an INNER JOIN, unlike the LEFT JOIN in the master updates. Employees
                ' without a T_NkyKyuyoMeisai row for @Tsuki and Kai 1 have nothing to update here
                ' and drop out.
                strSQL.Append("    INNER JOIN T_NkyKyuyoMeisai ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
                strSQL.Append("    AND M_NkyShainInfo.KanriID = T_NkyKyuyoMeisai.KanriID ")
                strSQL.Append("    AND T_NkyKyuyoMeisai.Tsuki = @Tsuki ")
                strSQL.Append("    AND T_NkyKyuyoMeisai.Kai = 1 ")
                strSQL.Append(" ) subQuery ")
                strSQL.Append("WHERE ")
                strSQL.Append("T_NkyKyuyoMeisai.JimushoID = subQuery.JimushoID ")
                strSQL.Append("AND T_NkyKyuyoMeisai.NaibuID = subQuery.NaibuID ")
                strSQL.Append("AND T_NkyKyuyoMeisai.KanriID = subQuery.KanriID ")
                strSQL.Append("AND T_NkyKyuyoMeisai.Tsuki = subQuery.Tsuki ")
                strSQL.Append("AND T_NkyKyuyoMeisai.Kai = subQuery.Kai ")
                strSQL.Append("AND T_NkyKyuyoMeisai.JimushoID = @JimushoID ")
                strSQL.Append("AND T_NkyKyuyoMeisai.NaibuID = @NaibuID ")
                ' As in the master update, the passed kanriID is excluded, and retired or locked
                ' rows are filtered out just below.
                strSQL.Append("AND NOT T_NkyKyuyoMeisai.KanriID = @KanriID ")
                strSQL.Append("AND subQuery.TaishokuYmd IS Null ")
                strSQL.Append("AND ISNULL(subQuery.LockFlg, 0) = 0 ")
                ' When the flag is set, only Meisai rows whose MeisaiMakingKbn is 0 or null are
                ' updated; otherwise MeisaiMakingKbn is ignored. For example, rows with
                ' MeisaiMakingKbn 0, null and 1 and otherwise eligible give 2 updates with the
                ' flag and 3 without.
                If updateMitorokuMeisaiOnlyFlg Then
                    strSQL.Append("AND ISNULL(subQuery.MeisaiMakingKbn, 0) = 0 ")
                End If

                ' パラータ設定
                prm.Add("@JimushoID", userContext.JimushoID)
                prm.Add("@NaibuID", userContext.Komonsaki.NaibuID)
                prm.Add("@KanriID", kanriID)
                ' A single @Tsuki value selects both the per-employee master row and the Meisai
                ' row, so they always refer to the same month.
                prm.Add("@Tsuki", tsuki)
                prm.Add("@UserID", userContext.User.UserID)

                ' 更新実行
                result = ExecUpdate(con, tran, strSQL.ToString, prm, userContext.SubSystemVersion)

                tran.Commit()

                Return result
            Catch e As Exception
                tran.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' 賞与明細の支給日を一括更新します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="kai">対象回</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <param name="updateMitorokuMeisaiOnlyFlg">作成区分が未作成のみを一括更新対象とするフラグ</create>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function IkkatsuUpdateShoyoMeisaiShikyubi(ByVal userContext As NkyUserContextData _
                                            , ByVal kai As Integer, ByVal kanriID As Integer _
                                            , ByVal updateMitorokuMeisaiOnlyFlg As Boolean) As Integer
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()

            Dim result As Integer
            Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()
            Try
                Dim strSQL As New Text.StringBuilder
                Dim prm As New ParameterCollection

                ' SQL作成
                strSQL.Append("UPDATE T_NkyShoyoMeisai ")
                ' Shoyo counterpart of IkkatsuUpdateKyuyoMeisaiShikyubi. It copies the employee's
                ' M_NkyShainShoyoShikyubi value for @Kai into T_NkyShoyoMeisai whatever the
                ' ShikyubiKbn.
                strSQL.Append("SET Shikyubi = subQuery.Shikyubi, ")
                strSQL.Append("LastUpdateUserID = @UserID, ")
                strSQL.Append("LastUpdateTime = GETDATE() ")
                strSQL.Append("FROM ( ")
                strSQL.Append("    SELECT M_NkyShainInfo.JimushoID, M_NkyShainInfo.NaibuID, ")
                strSQL.Append("           M_NkyShainInfo.KanriID, M_NkyShainShoyoShikyubi.Tsuki, ")
                strSQL.Append("           M_NkyShainShoyoShikyubi.Kai, M_NkyShainShoyoShikyubi.Shikyubi, ")
                strSQL.Append("           M_NkyShainInfo.TaishokuYmd, T_NkyShoyoMeisai.LockFlg, ")
                strSQL.Append("           T_NkyShoyoMeisai.MeisaiMakingKbn ")
                strSQL.Append("    FROM M_NkyShainInfo ")
                strSQL.Append("    INNER JOIN M_NkyShainShoyoShikyubi ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = M_NkyShainShoyoShikyubi.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = M_NkyShainShoyoShikyubi.NaibuID ")
                strSQL.Append("    AND M_NkyShainInfo.KanriID = M_NkyShainShoyoShikyubi.KanriID ")
                ' Both joins match Tsuki 0 and the given Kai, the same keys
                ' IkkatsuUpdateShainShoyoShikyubi writes, so running that method first and then
                ' this one carries a common value down to the Meisai rows.
                strSQL.Append("    AND M_NkyShainShoyoShikyubi.Tsuki = 0 ")
                strSQL.Append("    AND M_NkyShainShoyoShikyubi.Kai = @Kai")
                strSQL.Append("    INNER JOIN T_NkyShoyoMeisai ")
                strSQL.Append("    ON M_NkyShainInfo.JimushoID = T_NkyShoyoMeisai.JimushoID ")
                strSQL.Append("    AND M_NkyShainInfo.NaibuID = T_NkyShoyoMeisai.NaibuID ")
                strSQL.Append("    AND M_NkyShainInfo.KanriID = T_NkyShoyoMeisai.KanriID ")
                strSQL.Append("    AND T_NkyShoyoMeisai.Tsuki = 0 ")
                strSQL.Append("    AND T_NkyShoyoMeisai.Kai = @Kai")
                strSQL.Append(" ) subQuery ")
                strSQL.Append("WHERE ")
                strSQL.Append("T_NkyShoyoMeisai.JimushoID = subQuery.JimushoID ")
                strSQL.Append("AND T_NkyShoyoMeisai.NaibuID = subQuery.NaibuID ")
                strSQL.Append("AND T_NkyShoyoMeisai.KanriID = subQuery.KanriID ")
                strSQL.Append("AND T_NkyShoyoMeisai.Tsuki = subQuery.Tsuki ")
                strSQL.Append("AND T_NkyShoyoMeisai.Kai = subQuery.Kai ")
                strSQL.Append("AND T_NkyShoyoMeisai.JimushoID = @JimushoID ")
                strSQL.Append("AND T_NkyShoyoMeisai.NaibuID = @NaibuID ")
                strSQL.Append("AND NOT T_NkyShoyoMeisai.KanriID = @KanriID ")
                strSQL.Append("AND subQuery.TaishokuYmd IS Null ")
                strSQL.Append("AND ISNULL(subQuery.LockFlg, 0) = 0 ")
                ' Same optional filter as the Kyuyo version: with the flag set, Meisai rows with a
                ' non-zero MeisaiMakingKbn keep their Shikyubi.
                If updateMitorokuMeisaiOnlyFlg Then
                    strSQL.Append("AND ISNULL(subQuery.MeisaiMakingKbn, 0) = 0 ")
                End If

                ' パラータ設定
                prm.Add("@JimushoID", userContext.JimushoID)
                prm.Add("@NaibuID", userContext.Komonsaki.NaibuID)
                prm.Add("@KanriID", kanriID)
                prm.Add("@Kai", kai)
                prm.Add("@UserID", userContext.User.UserID)

                ' 更新実行
                result = ExecUpdate(con, tran, strSQL.ToString, prm, userContext.SubSystemVersion)

                tran.Commit()

                Return result
            Catch e As Exception
                tran.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Function
#End Region

#Region "Update関連"
    ''' <summary>
    ''' 給与または賞与の支給日を更新します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</create>
    ''' <param name="kyuyoShoyoKbn">「0：給与」または「1：賞与」</create>
    ''' <param name="tsuki">対象年月</create>
    ''' <param name="kai">対象回</create>
    ''' <param name="kanriID">管理ID</create>
    ''' <param name="shikyubi">支給日</create>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function UpdateMeisaiShikyubi(ByVal userContext As NkyUserContextData _
                                            , ByVal kyuyoShoyoKbn As String, ByVal tsuki As Integer _
                                            , ByVal kai As Integer, ByVal kanriID As Integer _
                                            , ByVal shikyubi As Date) As Integer

        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Connection.Create("Pap05DB")
            con.Open()

            Dim result As Integer

            Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()
            Try
                Dim strSQL As New Text.StringBuilder
                Dim prm As New ParameterCollection

                ' SQL作成
                If kyuyoShoyoKbn.Equals("0") Then
                    strSQL.Append("UPDATE T_NkyKyuyoMeisai ")
                ElseIf kyuyoShoyoKbn.Equals("1") Then
                    strSQL.Append("UPDATE T_NkyShoyoMeisai ")
                End If
                strSQL.Append("SET Shikyubi = @Shikyubi, ")
                strSQL.Append("LastUpdateUserID = @UserID, ")
                strSQL.Append("LastUpdateTime = GETDATE() ")
                strSQL.Append("WHERE ")
                ' Rows are matched on all five key values for the given kanriID. Unlike the
                ' Ikkatsu methods there are no TaishokuYmd, LockFlg or MeisaiMakingKbn checks, so
                ' a locked row is updated too.
                strSQL.Append("JimushoID = @JimushoID ")
                strSQL.Append("AND NaibuID = @NaibuID ")
                strSQL.Append("AND KanriID = @KanriID ")
                ' The tsuki value must match the stored Tsuki exactly. For T_NkyShoyoMeisai, the
                ' Ikkatsu methods in this class only ever match Tsuki 0.
                strSQL.Append("AND Tsuki = @Tsuki ")
                strSQL.Append("AND Kai = @Kai ")

                ' パラータ設定
                prm.Add("@JimushoID", userContext.JimushoID)
                prm.Add("@NaibuID", userContext.Komonsaki.NaibuID)
                prm.Add("@KanriID", kanriID)
                prm.Add("@Tsuki", tsuki)
                prm.Add("@Kai", kai)
                ' shikyubi is bound as a typed parameter, so the stored date does not depend on
                ' any string formatting.
                prm.Add("@Shikyubi", shikyubi)
                prm.Add("@UserID", userContext.User.UserID)

                ' 更新実行
                result = ExecUpdate(con, tran, strSQL.ToString, prm, userContext.SubSystemVersion)

                ' The result is the number of affected rows. A result of 0 means no Meisai row
                ' matched the key, and that is returned as a count rather than raised as an error.
                tran.Commit()

                Return result
            Catch e As Exception
                tran.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", e)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Function
#End Region

End Class
