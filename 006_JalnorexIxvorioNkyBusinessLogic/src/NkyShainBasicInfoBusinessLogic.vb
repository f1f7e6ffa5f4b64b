' Serves lookups and one write for employee basic info. GetData returns zip code data for a zip
' code. IsExistsTaishokuAfterMeisai and IsExistsShichosonCode turn a count or a row set into a
' Boolean. GetIkoKbn and GetShikuchosonName each pick one field from a master table, and
' GetShichoson returns history rows for the business date. InsertShichoson is the only method that
' writes: inside one transaction it takes an application lock per office and client, finds the
' next ShichosonID from the current maximum, and inserts one row. Apart from GetData, every method
' takes the office and client keys from the login context.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 社員基本情報取得クラス
''' </summary>
<ClassVersion("1.5.0")> Public Class NkyShainBasicInfoBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "Public Method"
    ''' <summary>
    ''' 社員基本情報取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <returns>社員基本情報</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal zipCode As String) As CmmZipCodeData

        ' zipCode goes to the data-access object unchanged, with no trimming or empty check here.
        Dim dac As New NkyShainBasicInfoResultDac
        Dim CmmZipCodeData As CmmZipCodeData

        '検索の実行
        CmmZipCodeData = dac.SelectData(userContext, zipCode)

        '結果を返却
        Return CmmZipCodeData

    End Function
    ''' <summary>
    ''' 退職後明細存在チェック処理
    ''' </summary>
    Public Function IsExistsTaishokuAfterMeisai(ByVal userContext As NkyUserContextData, ByVal kanriID As Integer, ByVal taishokuYmd As Date) As Boolean

        ' Any count of 1 or more gives True, and 0 gives False. The two Nothing arguments and the
        ' final 0 are passed through unchanged.
        Dim nkyshainBasicInfoResultDac As New NkyShainBasicInfoResultDac
        '存在チェック
        If 0 < nkyshainBasicInfoResultDac.GetTaishokuAfterMeisaiCount(userContext.JimushoID, _
                                                                      userContext.Komonsaki.NaibuID, _
                                                                      kanriID, _
                                                                      taishokuYmd, _
                                                                      Nothing, _
                                                                      Nothing, _
                                                                      0) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 移行区分取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>移行区分</returns>
    Public Function GetIkoKbn(ByVal userContext As NkyUserContextData) As String

        Dim nkyBasicInfoDac As New NkyBasicInfoDac

        '基本情報を取得する
        Dim nkyBasicInfoData As NkyBasicInfoData = _
         nkyBasicInfoDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

        Dim basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow

        ' At least one M_NkyBasicInfo row must exist. An empty table makes Rows(0) throw, so no
        ' default value is returned.
        basicInfo = DirectCast(nkyBasicInfoData.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
        Return NullReplace.NStr(basicInfo.IkoKbn)

    End Function


    ''' <summary>
    ''' This function has no access modifier, so as a class member it is Public. It returns True
    ''' when SelectShichsonCode brings back at least one M_NkyShichoson row for the code.
    ''' </summary>
    Function IsExistsShichosonCode(ByVal userContext As NkyUserContextData, ByVal shichosonCode As String) As Boolean

        Dim nkyShichosonDac As New NkyShichosonDac
        Dim nkyShichosonData As NkyShichosonData

        '検索の実行
        nkyShichosonData = nkyShichosonDac.SelectShichsonCode(userContext.JimushoID, _
                                                              userContext.Komonsaki.NaibuID, _
                                                              shichosonCode, _
                                                              Nothing, _
                                                              Nothing, _
                                                              userContext.SubSystemVersion)

        If nkyShichosonData.M_NkyShichoson.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' 市町村マスタ登録処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <param name="shichosonCode">市町村コード</param>
    ''' <param name="shichosonName">市町村名</param>
    Public Sub InsertShichoson(ByVal userContext As NkyUserContextData, ByVal shichosonCode As String, ByVal shichosonName As String)
        '市町村マスタに該当データがなかった場合挿入する
        Dim dbConnection As SqlConnection = Nothing
        ' inputData carries only the new row for InsertInfo, and resultData holds the existing
        ' rows read back to compute the next ID.
        Dim inputData As New NkyShichosonData
        Dim nkyShichoson As New NkyShichosonDac
        '検索の実行
        Dim resultData As New NkyShichosonData
        Try

            'コネクション取得
            dbConnection = Connection.Create("Pap05DB")
            dbConnection.Open()

            ' BeginTransaction sits outside the inner Try, so if it fails no rollback runs, and a
            ' SqlException there is wrapped by the outer handler.
            Dim sqlTran As SqlTransaction = dbConnection.BeginTransaction()

            Dim shichosonId As Integer
            Try

                '同一事務所・顧問先の採番をトランザクション終了まで排他する
                Using lockCommand As New SqlCommand("sp_getapplock", dbConnection, sqlTran)
                    lockCommand.CommandType = System.Data.CommandType.StoredProcedure
                    ' The resource name is per office and client. For example, office 12 and
                    ' client 3 give M_NkyShichoson_12_3, so calls for other clients do not wait on
                    ' this lock.
                    lockCommand.Parameters.AddWithValue("@Resource", "M_NkyShichoson_" & userContext.JimushoID & "_" & userContext.Komonsaki.NaibuID)
                    lockCommand.Parameters.AddWithValue("@LockMode", "Exclusive")
                    Dim lockResult As SqlParameter = lockCommand.Parameters.Add("@ReturnValue", System.Data.SqlDbType.Int)
                    ' sp_getapplock reports through its return value: 0 or 1 means the lock was
                    ' granted, and a negative value means it was not, which the check below turns
                    ' into an exception.
                    lockResult.Direction = System.Data.ParameterDirection.ReturnValue
                    ' With no @LockOwner the lock belongs to the transaction, so it is held until
                    ' the commit or rollback below.
                    lockCommand.ExecuteNonQuery()
                    If CInt(lockResult.Value) < 0 Then
                        Throw New InvalidOperationException("市町村マスタの排他取得に失敗しました。")
                    End If
                End Using

                ' Read only after the lock is granted, so another insert for the same office and
                ' client waits until this transaction ends before computing its own ID.
                resultData = nkyShichoson.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)
                '新たに設定するID値を求める
                shichosonId = 1
                ' With no rows the ID stays 1. Otherwise it is the maximum plus one, so existing
                ' IDs 1, 2 and 5 give 6.
                If Not resultData.Tables(0).Rows.Count() <= 0 Then
                    shichosonId = NullReplace.NInt(resultData.M_NkyShichoson.Compute("MAX(ShichosonId)", "")) + 1
                End If

                Dim inputrow As NkyShichosonData.M_NkyShichosonRow = inputData.M_NkyShichoson.NewM_NkyShichosonRow
                With inputrow
                    .JimushoID = userContext.JimushoID
                    .NaibuID = userContext.Komonsaki.NaibuID
                    .ShichosonID = shichosonId
                    ' Every eight-digit yyyyMMdd string falls between these two values.
                    .StartYmd = "00000000"
                    .EndYmd = "99999999"
                    ' Code and name are trimmed, so leading and trailing spaces are not stored.
                    .NShichosonCode = NullReplace.NStr(shichosonCode).Trim
                    .NShichosonName = NullReplace.NStr(shichosonName).Trim
                    .NShichosonNameFurigana = DBNull.Value
                    .NKozaCode = DBNull.Value
                    .NShiteiCode = DBNull.Value
                    .LastUpdateUserID = userContext.User.UserID
                    .LastUpdateTime = DateTime.Now
                End With

                inputData.M_NkyShichoson.AddM_NkyShichosonRow(inputrow)

                resultData.M_NkyShichoson.ImportRow(inputrow)

                ' InsertInfo uses the same connection and transaction, so the insert commits or
                ' rolls back together with the lock.
                nkyShichoson.InsertInfo(inputData, dbConnection, sqlTran, userContext.SubSystemVersion, userContext.User.UserID)

                inputData.Clear()
                sqlTran.Commit()
            Catch ex As Exception
                sqlTran.Rollback()
                ' A failure in the lock, the read or the insert is rolled back and rethrown as
                ' Pap05DBException, with the original exception kept as the inner exception.
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If dbConnection IsNot Nothing Then dbConnection.Close()
                resultData.Dispose()
                inputData.Dispose()
            End Try
        Catch ex As SqlException
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If dbConnection IsNot Nothing Then dbConnection.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Returns history rows for the login context's business date, formatted as yyyyMMdd.
    ''' </summary>
    Public Function GetShichoson(ByVal userContext As NkyUserContextData) As DataSet
        Dim shichosonDac As New NkyShichosonHistoryDac
        Dim ds As New DataSet
        '選択されている月情報を取得する
        ds = shichosonDac.SelectInfo(userContext.JimushoID, _
                    userContext.Komonsaki.NaibuID, _
                    Format(userContext.GyomuDate, "yyyyMMdd"), _
                    Nothing, _
                    Nothing, _
                    userContext.SubSystemVersion)
        Return ds
    End Function
    ''' <summary>
    ''' 市区町村名取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <returns>市区町村名</returns>
    Public Function GetShikuchosonName(ByVal userContext As NkyUserContextData, ByVal shichosonCode As String) As String

        Dim shikuchosonCodeDac As New CmmShikuchosonCodeDac

        Dim shikuchosonCodeData As New CmmShikuchosonCodeData
        shikuchosonCodeData = shikuchosonCodeDac.SelectInfo(userContext.JimushoID, _
                                                            userContext.Komonsaki.NaibuID, _
                                                            Nothing, _
                                                            Nothing, _
                                                            userContext.SubSystemVersion)

        ' The code must match a row, because an empty Select result makes the (0) index throw.
        Return NullReplace.NStr(shikuchosonCodeData.M_CmmShikuchosonCode.Select("ShikuchosonCode = " + shichosonCode)(0).Item("ShikuchosonName"))
    End Function


#End Region

End Class
