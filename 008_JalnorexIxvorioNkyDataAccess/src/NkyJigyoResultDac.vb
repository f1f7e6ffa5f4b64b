' Reads and saves the data behind the site list of one client. SelectData merges four INkyDac
' reads into a new NkyJigyoResultData: client site info, site master, insurance master and rate
' master. It then adds the client's employee count and common data for the business date.
' DeleteInsertData rewrites the site, insurance and rate masters inside one transaction, each as
' delete-all-then-insert. The client site info that is read on load is not written back.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' NkyJigyoResultDac
''' 　事業所一覧の集約テーブルのDac
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.1.0")> _
Public Class NkyJigyoResultDac
    Inherits DacBase

#Region "Const"
    ''' <summary>定数：日付フォーマット（年月日）</summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
#End Region

    ''' <summary>
    ''' 事業所マスタを検索します。
    ''' </summary>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <returns>事業所情報をもつデータセット</returns>
    ''' <remarks></remarks>
    Public Function SelectData( _
        ByVal userContext As NkyUserContextData _
    ) As NkyJigyoResultData
        ' Any exception from the reads is rethrown below, so no partly filled result reaches the
        ' caller.
        Try
            ' SelectDataEach merges without a Nothing check, so this type has to expose a dataset
            ' for each of the four TypeDataSetId values used here.
            Dim resultDs As New NkyJigyoResultData()     '取得データセットの用意

            ' 構成先事業所情報
            Call Me.SelectDataEach(resultDs, New CmmKomonsakiJigyoshoInfoDac(), userContext)
            ' 事業所マスタ
            Call Me.SelectDataEach(resultDs, New NkyJigyoshoDac(), userContext)
            ' 保険料率マスタ
            Call Me.SelectDataEach(resultDs, New NkyHokenDac(), userContext)
            ' The rate master is merged exactly as the insurance master above, into its own child
            ' dataset.
            Call Me.SelectDataEach(resultDs, New NkyRyoritsuDac(), userContext)

            '社員情報の件数を取得する
            resultDs.ShainCount = New NkyShainInfoDac().SelectShainCountInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

            'コモンを取得
            Dim NkyJigyoshoCommonDac As New NkyJigyoshoCommonDac
            ' NkyJigyoshoCommonDac puts this yyyyMMdd string into its join condition, so only site
            ' periods covering the business date come back, each with its rate rows.
            resultDs.CommonData = _
             NkyJigyoshoCommonDac.SelectInfo(userContext.JimushoID, _
                                             userContext.Komonsaki.NaibuID, _
                                             userContext.GyomuDate.ToString(STR_FORMATYMD), _
                                             Nothing, _
                                             Nothing, _
                                             userContext.SubSystemVersion)

            ' The instance that all five reads filled is returned.
            Return resultDs     '取得データセットを返す

        Catch ex As Exception
            ' Rethrow keeps the original exception type for the caller.
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 各Dac内でのSelect共通処理
    ''' </summary>
    ''' <param name="resultData">構成先事業所一覧情報をもつデータセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach( _
        ByVal resultData As NkyJigyoResultData, _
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
    ''' <param name="JigyoResult">事業所情報をもつデータセット</param>
    ''' <returns>Dac</returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertData( _
        ByVal userContext As NkyUserContextData, _
        ByVal JigyoResult As NkyJigyoResultData _
    ) As INkyDac

        ' Only SqlException is caught at this level, and it is rethrown unchanged.
        Try

            ' The connection is made from the same "Pap05DB" setting that NkyJigyoHokenResultDac
            ' uses, and Using disposes it on every exit.
            Using con As SqlClient.SqlConnection = Connection.Create("Pap05DB")  '接続文字列を元に接続オブジェクト作成
                con.Open()                    '接続をOpen
                ' All three Dacs share this transaction so their deletes and inserts commit as
                ' one.
                Dim tran As SqlClient.SqlTransaction = con.BeginTransaction 'トランザクションの開始

                ' Order is site, insurance, then rate; the first failure skips the rest.
                Try

                    '事業所マスタ共通処理
                    Call Me.DeleteInsertDataEach(JigyoResult, New NkyJigyoshoDac(), userContext, con, tran)

                    '保険料率マスタ共通処理
                    Call Me.DeleteInsertDataEach(JigyoResult, New NkyHokenDac(), userContext, con, tran)
                    '保険料率・他マスタ共通処理
                    Call Me.DeleteInsertDataEach(JigyoResult, New NkyRyoritsuDac, userContext, con, tran)
                    ' Commit is reached only when all three pairs have returned.
                    tran.Commit()
                Catch ex As Exception
                    ' Rollback restores every table touched so far, then the exception goes on to
                    ' the caller.
                    tran.Rollback()
                    Throw ex
                Finally
                    ' The connection is closed before Using disposes it, whether the transaction
                    ' committed or rolled back.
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
    ''' 各Dac内でのdelete&insert共通処理
    ''' </summary>
    ''' <param name="resultData">事業所情報をもつデータセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">ユーザー情報格納クラスのコレクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach( _
        ByVal resultData As NkyJigyoResultData, _
        ByVal dac As INkyDac, _
        ByVal userContext As NkyUserContextData, _
        ByVal con As SqlClient.SqlConnection, _
        ByVal trans As SqlClient.SqlTransaction _
    )
        ' The Dac's TypeDataSetId selects which child dataset of the result is written.
        Dim Ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' A missing child dataset skips both steps. A present one, even if empty, first loses all
        ' of the client's rows.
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
