' Loads and saves, as one unit, the three masters behind the office insurance-rate listing of one
' client. SelectData builds a new NkyJigyoHokenResultData and asks three INkyDac instances (site,
' insurance, rate) for rows keyed on the context's JimushoID and Komonsaki.NaibuID. Each result is
' merged into the child dataset named by that Dac's TypeDataSetId, and common data for the
' business date is attached last. DeleteInsertData opens one connection and one transaction and
' runs the same three Dacs in the same order. For each Dac it deletes the client's rows and
' inserts the dataset's rows, committing only after all three have finished.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
''' <summary>
''' NkyJigyoHokenResultDac
''' 　事業所保険料率一覧の集約テーブルのDac
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyJigyoHokenResultDac
    Inherits DacBase


#Region "Const"
    ''' <summary>定数：日付フォーマット（年月日）</summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
#End Region

    ''' <summary>
    ''' 事業所保健料率マスタの履歴から最新の情報を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <returns>事業所保険料率一覧の情報をもつデータセット</returns>
    ''' <remarks></remarks>
    Public Function SelectData( _
        ByVal userContext As NkyUserContextData _
        ) As NkyJigyoHokenResultData
        ' Any failure in the four reads leaves this method by the rethrow below, so a caller never
        ' receives a partly filled result.
        Try
            ' SelectDataEach and SelectJigyoshoDataEach call Merge on whatever FindDataset returns
            ' without a Nothing check, so this type has to hold a child dataset for each of the
            ' three TypeDataSetId values used here.
            Dim resultDs As New NkyJigyoHokenResultData     '取得データセットの用意

            ' 事業所マスタ
            Call Me.SelectJigyoshoDataEach(resultDs, New NkyJigyoshoDac, userContext)
            ' 保険料率マスタ
            Call Me.SelectDataEach(resultDs, New NkyHokenDac, userContext)
            '料率マスタ
            Call Me.SelectDataEach(resultDs, New NkyRyoritsuDac, userContext)
            'コモンを取得
            Dim NkyJigyoHokenCommonDac As New NkyJigyoHokenCommonDac
            ' The common data is read with the client's JigyoStartYmd as well as the business
            ' date, turned into an eight-digit year-month-day string by STR_FORMATYMD with month
            ' and day zero-padded. Nothing for connection and transaction keeps this read outside
            ' any transaction of this class.
            resultDs.CommonData = _
             NkyJigyoHokenCommonDac.SelectInfo(userContext.JimushoID, _
                                               userContext.Komonsaki.NaibuID, _
                                               userContext.JigyoStartYmd, _
                                               userContext.GyomuDate.ToString(STR_FORMATYMD), _
                                               Nothing, _
                                               Nothing, _
                                               userContext.SubSystemVersion)

            ' The same resultDs instance filled by all the calls above is returned.
            Return resultDs     '取得データセットを返す

        Catch ex As Exception
            ' Rethrowing keeps the exception's type, so callers can still tell database errors
            ' from others.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 事業所保健料率マスタの履歴から最新の情報を取得する
    ''' </summary>
    ''' <param name="resultData">事業所保険料率一覧の情報をもつデータセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach( _
        ByVal resultData As NkyJigyoHokenResultData, _
        ByVal dac As INkyDac, _
        ByVal userContext As NkyUserContextData _
        )
        '各Dacの情報を取得するための共通処理
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
        userContext.JimushoID, _
        userContext.Komonsaki.NaibuID, _
        Nothing, _
        Nothing, _
        userContext.SubSystemVersion))
    End Sub
    ''' <summary>
    ''' 事業所マスタの検索を行う
    ''' </summary>
    ''' <param name="resultData">事業所保険料率一覧の情報をもつデータセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <remarks></remarks>
    Private Sub SelectJigyoshoDataEach( _
       ByVal resultData As NkyJigyoHokenResultData, _
       ByVal dac As INkyDac, _
       ByVal userContext As NkyUserContextData _
       )
        '各Dacの情報を取得するための共通処理
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
        userContext.JimushoID, _
        userContext.Komonsaki.NaibuID, _
        Nothing, _
        Nothing, _
        userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' データの更新(削除->挿入)処理
    ''' </summary>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <param name="nkyJigyoHokenResultData">事業所保険料率一覧格納データセットのコレクション</param>
    ''' <returns>Dac</returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertData( _
        ByVal userContext As NkyUserContextData, _
        ByVal nkyJigyoHokenResultData As NkyJigyoHokenResultData _
        ) As INkyDac

        ' Only SqlException is caught at this outer level and is rethrown as is; other exception
        ' types pass straight through.
        Try
            ' Using disposes the connection even when Open, BeginTransaction or a Dac call throws.
            Using con As SqlClient.SqlConnection = Connection.Create("Pap05DB")  '接続文字列を元に接続オブジェクト作成
                con.Open()                    '接続をOpen
                ' Every Dac below receives this one connection and transaction, so the three
                ' delete/insert pairs take effect together or not at all.
                Dim tran As SqlClient.SqlTransaction = con.BeginTransaction 'トランザクションの開始

                ' Order is site master, then insurance master, then rate master; a failure in any
                ' one skips the rest and goes to the rollback.
                Try

                    '事業所マスタ
                    Call Me.DeleteInsertJigyoDataEach( _
                    nkyJigyoHokenResultData, _
                       New NkyJigyoshoDac(), _
                       userContext, _
                       con, _
                       tran)
                    '保険料率マスタ共通処理
                    Call Me.DeleteInsertDataEach( _
                        nkyJigyoHokenResultData, _
                        New NkyHokenDac(), _
                        userContext, _
                        con, _
                        tran)
                    '保険料率・他マスタ共通処理
                    Call Me.DeleteInsertDataEach( _
                        nkyJigyoHokenResultData, _
                        New NkyRyoritsuDac(), _
                        userContext, _
                        con, _
                        tran)
                    ' Commit runs only after all three pairs have returned without throwing.
                    tran.Commit()
                Catch ex As Exception
                    ' Rollback undoes every delete and insert already done on this transaction, so
                    ' the tables keep the rows they had before the call.
                    tran.Rollback()
                    Throw ex
                Finally
                    ' Closing here runs before Using disposes the connection, on both the commit
                    ' and the rollback path.
                    If (Not (con) Is Nothing) Then
                        con.Close()
                    End If
                End Try

            End Using

        Catch ex As SqlClient.SqlException

            Throw ex

        Finally

        End Try

    End Function
    ''' <summary>
    ''' 事業所マスタの削除->挿入
    ''' </summary>
    ''' <param name="resultData">事業所保険料率一覧の情報をもつデータセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <param name="con">コネクションオブジェクトID</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertJigyoDataEach( _
        ByVal resultData As NkyJigyoHokenResultData, _
        ByVal dac As INkyDac, _
        ByVal userContext As NkyUserContextData, _
        ByVal con As SqlClient.SqlConnection, _
        ByVal trans As SqlClient.SqlTransaction)

        ' FindDataset picks the child dataset by the Dac's key; for NkyJigyoshoDac that key is
        ' "NkyJigyoshoData".
        Dim Ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' When the result holds no dataset for this Dac, both the delete and the insert are
        ' skipped and that table is left as it was. DeleteInfo gets only the client keys, so for
        ' NkyJigyoshoDac every row of the client is removed and rebuilt from the dataset.
        If Not Ds Is Nothing Then
            '既存データの削除
            dac.DeleteInfo(userContext.JimushoID, _
                           userContext.Komonsaki.NaibuID, _
                           con, _
                           trans, _
                           userContext.SubSystemVersion)
            '新規データの挿入
            dac.InsertInfo(Ds, _
                           con, _
                           trans, _
                           userContext.SubSystemVersion, _
                           userContext.User.UserID)

        End If

    End Sub
    ''' <summary>
    ''' 各Dac内でのInsert共通処理
    ''' </summary>
    ''' <param name="resultData">事業所保険料率一覧の情報をもつデータセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <param name="con">コネクションオブジェクトID</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach( _
        ByVal resultData As NkyJigyoHokenResultData, _
        ByVal dac As INkyDac, _
        ByVal userContext As NkyUserContextData, _
        ByVal con As SqlClient.SqlConnection, _
        ByVal trans As SqlClient.SqlTransaction)

        ' Same delete-then-insert as DeleteInsertJigyoDataEach; it is used here for the insurance
        ' and rate Dacs.
        Dim Ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' An empty but present dataset still triggers the delete, so the client ends with no rows
        ' in that table.
        If Not Ds Is Nothing Then
            '既存データの削除
            dac.DeleteInfo(userContext.JimushoID, _
                           userContext.Komonsaki.NaibuID, _
                           con, _
                           trans, _
                           userContext.SubSystemVersion)
            '新規データの挿入
            dac.InsertInfo(Ds, _
                           con, _
                           trans, _
                           userContext.SubSystemVersion, _
                           userContext.User.UserID)

        End If

    End Sub

End Class
