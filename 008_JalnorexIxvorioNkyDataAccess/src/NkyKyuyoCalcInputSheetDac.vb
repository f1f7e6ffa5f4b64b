''' <summary>
''' 給与入力シート計算結果のデータアクセスオブジェクト
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.4.1")> _
Public Class NkyKyuyoCalcInputSheetDac : Inherits Framework.DataAccess.DacBase

    ''' <summary>
    ''' データベースから指定されたデータセットを読み込む
    ''' </summary>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    ''' <remarks>実行した結果をデータセットに書き込む</remarks>
    Public Function SelectData(ByVal userContext As Framework.Data.UserContextData, _
                                ByVal con As SqlClient.SqlConnection, _
                                ByVal trans As SqlClient.SqlTransaction) As Nky.Data.NkyKyuyoInputSheetResultData

        Try

            ' ret starts empty, and each SelectDataEach call fills at most one of its six dataset
            ' properties, chosen by that DAC's TypeDataSetId.
            Dim ret As New Nky.Data.NkyKyuyoInputSheetResultData()

            ''給与計算項目
            SelectDataEach(ret, New NkyKyuyoCalcDac(), userContext, con, trans)
            ''勤怠項目
            SelectDataEach(ret, New NkyKyuyoCalcKintaiDac(), userContext, con, trans)
            ''単価項目
            SelectDataEach(ret, New NkyKyuyoCalcTankaDac(), userContext, con, trans)
            ''比例給項目
            SelectDataEach(ret, New NkyKyuyoCalcShikyuDac(), userContext, con, trans)
            ''控除項目
            SelectDataEach(ret, New NkyKyuyoCalcKojoDac(), userContext, con, trans)
            ''その他項目
            SelectDataEach(ret, New NkyKyuyoCalcSonotaDac(), userContext, con, trans)

            ' ret is returned only after all six reads succeed, so callers never receive a partly
            ' filled result.
            Return ret

        Catch ex As Exception
            ' Every failure inside the Try, whether from SQL, the connection or a Nothing member
            ' of userContext, is rethrown as Pap05DBException with the original as its inner
            ' exception, so callers see one exception type and must read InnerException for the
            ' cause.
            Throw New Framework.Library.Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' データを取得し、結果データセットにセットする
    ''' </summary>
    ''' <param name="resultData">計算結果データセット</param>
    ''' <param name="dac">取得するデータのDAC</param>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    Private Sub SelectDataEach(ByVal resultData As Nky.Data.NkyKyuyoInputSheetResultData, _
        ByVal dac As INkyDac, ByVal userContext As Framework.Data.UserContextData, _
        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' Each category is filtered by the logged-in user's JimushoID and Komonsaki.NaibuID, with
        ' SubSystemVersion passed as the data version, and all six reads share the same con and
        ' trans.
        Dim inputDataset As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
        ' The DAC's TypeDataSetId selects the target property, and an ID matching none of these
        ' six labels discards the fetched DataSet without error; for example NkyKyuyoCalcKintaiDac
        ' returns "NkyKyuyoMeisaiKintaiData" and lands in NkyKyuyoMeisaiKintaiData, so renaming
        ' either side quietly breaks the mapping.
        Select Case dac.TypeDataSetId
            Case "NkyKyuyoMeisaiData"
                resultData.NkyKyuyoMeisaiData = inputDataset
            Case "NkyKyuyoMeisaiKintaiData"
                resultData.NkyKyuyoMeisaiKintaiData = inputDataset
            Case "NkyKyuyoMeisaiTankaData"
                resultData.NkyKyuyoMeisaiTankaData = inputDataset
            Case "NkyKyuyoMeisaiShikyuData"
                resultData.NkyKyuyoMeisaiShikyuData = inputDataset
            Case "NkyKyuyoMeisaiKojoData"
                resultData.NkyKyuyoMeisaiKojoData = inputDataset
            Case "NkyKyuyoMeisaiSonotaData"
                resultData.NkyKyuyoMeisaiSonotaData = inputDataset
        End Select
    End Sub


    ''' <summary>
    ''' データベースのデータに上書き更新する
    ''' </summary>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="resultData">計算結果データセット</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    Public Function DeleteInsertData(ByVal userContext As Framework.Data.UserContextData, _
        ByVal resultData As Nky.Data.NkyKyuyoInputSheetResultData, _
        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Nky.Data.NkyKyuyoInputSheetResultData

        ''給与計算項目
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcDac(), userContext, con, trans)
        ''勤怠項目
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcKintaiDac(), userContext, con, trans)
        ''単価項目
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcTankaDac(), userContext, con, trans)
        ''比例給項目
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcShikyuDac(), userContext, con, trans)
        ''控除項目
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcKojoDac(), userContext, con, trans)
        ''その他項目
        DeleteInsertDataEach(resultData, New NkyKyuyoCalcSonotaDac(), userContext, con, trans)

        ' The same resultData instance is returned; there is no Try here, so a failure part way
        ' leaves the earlier categories already replaced inside trans and the exception reaches
        ' the caller unwrapped.
        Return resultData

    End Function

    ''' <summary>
    ''' データベースのデータを削除する
    ''' </summary>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="resultData">計算結果データセット</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    Public Function DeleteData(ByVal userContext As Framework.Data.UserContextData, _
        ByVal resultData As Nky.Data.NkyKyuyoInputSheetResultData, _
        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Nky.Data.NkyKyuyoInputSheetResultData

        ''給与計算項目
        DeleteDataEach(resultData, New NkyKyuyoCalcDac(), userContext, con, trans)
        ''勤怠項目
        DeleteDataEach(resultData, New NkyKyuyoCalcKintaiDac(), userContext, con, trans)
        ''単価項目
        DeleteDataEach(resultData, New NkyKyuyoCalcTankaDac(), userContext, con, trans)
        ''比例給項目
        DeleteDataEach(resultData, New NkyKyuyoCalcShikyuDac(), userContext, con, trans)
        ''控除項目
        DeleteDataEach(resultData, New NkyKyuyoCalcKojoDac(), userContext, con, trans)
        ''その他項目
        DeleteDataEach(resultData, New NkyKyuyoCalcSonotaDac(), userContext, con, trans)

    End Function

    ''' <summary>
    ''' データセットのデータをデータベースに登録する
    ''' </summary>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="resultData">計算結果データセット</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    Public Function InsertData(ByVal userContext As Framework.Data.UserContextData, _
        ByVal resultData As Nky.Data.NkyKyuyoInputSheetResultData, _
        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As Nky.Data.NkyKyuyoInputSheetResultData

        ''給与計算項目
        InsertDataEach(resultData, New NkyKyuyoCalcDac(), userContext, con, trans)
        ''勤怠項目
        InsertDataEach(resultData, New NkyKyuyoCalcKintaiDac(), userContext, con, trans)
        ''単価項目
        InsertDataEach(resultData, New NkyKyuyoCalcTankaDac(), userContext, con, trans)
        ''比例給項目
        InsertDataEach(resultData, New NkyKyuyoCalcShikyuDac(), userContext, con, trans)
        ''控除項目
        InsertDataEach(resultData, New NkyKyuyoCalcKojoDac(), userContext, con, trans)
        ''その他項目
        InsertDataEach(resultData, New NkyKyuyoCalcSonotaDac(), userContext, con, trans)

    End Function

    ''' <summary>
    ''' データベースのデータを削除し、データセットのデータを登録する
    ''' </summary>
    ''' <param name="resultData">計算結果データセット</param>
    ''' <param name="dac">対象データのDAC</param>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As Nky.Data.NkyKyuyoInputSheetResultData, _
        ByVal dac As INkyDac, ByVal userContext As Framework.Data.UserContextData, _
        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' The DataSet is looked up with the same TypeDataSetId key that SelectDataEach uses, so a
        ' result loaded by SelectData can be written back category by category.
        Dim inputDataset As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' A category with no DataSet in resultData is skipped entirely, so its existing database
        ' rows are kept rather than cleared.
        If Not inputDataset Is Nothing Then
            ' Delete runs first so the insert replaces the whole set for this office and client
            ' instead of adding to it; the delete is scoped by userContext, while the inserted
            ' rows carry whatever JimushoID and NaibuID the DataSet rows hold.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            ' Both calls share the caller's transaction, so if the insert throws, the delete is
            ' still pending and the caller has to roll back to keep the old rows.
            dac.InsertInfo(inputDataset, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub


    ''' <summary>
    ''' データベースのデータを削除する
    ''' </summary>
    ''' <param name="resultData">計算結果データセット</param>
    ''' <param name="dac">対象データのDAC</param>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    Private Sub DeleteDataEach(ByVal resultData As Nky.Data.NkyKyuyoInputSheetResultData, _
        ByVal dac As INkyDac, ByVal userContext As Framework.Data.UserContextData, _
        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' resultData is not consulted here, so all six categories are deleted for the user's
        ' office and client whether or not the result data holds them.
        dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
    End Sub

    ''' <summary>
    ''' データセットのデータをデータベースに登録する
    ''' </summary>
    ''' <param name="resultData">計算結果データセット</param>
    ''' <param name="dac">対象データのDAC</param>
    ''' <param name="userContext">ログインユーザーのコンテキストデータ</param>
    ''' <param name="con">使用するデータベースコネクション</param>
    ''' <param name="trans">使用するトランザクション</param>
    Private Sub InsertDataEach(ByVal resultData As Nky.Data.NkyKyuyoInputSheetResultData, _
        ByVal dac As INkyDac, ByVal userContext As Framework.Data.UserContextData, _
        ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' Unlike DeleteInsertDataEach, nothing is deleted first, so existing rows for the same
        ' office and client stay in place when the new rows are inserted.
        Dim inputDataset As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' Categories without a DataSet in resultData are skipped.
        If Not inputDataset Is Nothing Then
            dac.InsertInfo(inputDataset, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 給与計算結果の更新(ストアド起動)
    ''' </summary>
    Public Sub UpdateData(ByVal JimushoID As String, _
                          ByVal NaibuID As Integer, _
                          Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                          Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                           Optional ByVal DataVersion As Integer = 0, _
                          Optional ByVal TekiyoYmd As String = "", _
                          Optional ByVal UserID As String = "")
        ' The recalculation is handed to the stored procedure UP_NkyKyuyoCalc rather than built as
        ' SQL here.
        Dim Params As New ParameterCollection()

        ' Four procedure parameters are sent; DataVersion is not one of them and goes to
        ' ExecUpdate instead, while omitted TekiyoYmd and UserID default to empty strings that are
        ' passed as values.
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@TekiyoYmd", TekiyoYmd)
        Params.Add("@UpdateUserID", UserID)

        ' With no connection, the DacBase overload without con and trans is used; otherwise the
        ' procedure runs on the caller's connection, and trans is forwarded as given, even when it
        ' is Nothing.
        If con Is Nothing Then
            ExecUpdate(CommandType.StoredProcedure, "UP_NkyKyuyoCalc", Params, DataVersion)
        Else

            ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyKyuyoCalc", Params, DataVersion)
        End If

    End Sub

End Class
