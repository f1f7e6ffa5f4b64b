' Reads and saves employee code change data. GetData forwards the login context to SelectData.
' SetData writes the data with DeleteInsertData on its own Pap05DB connection and transaction.
' When NenchoRenkeiYukoFlg is True and the before and after codes differ, SetData also calls
' NkyNenchoRendoLogic.UpdateNenShainCode on that same connection and transaction, so both updates
' commit or roll back together.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 社員コード変更クラス
''' </summary>
<ClassVersion("1.0.0")> Public Class NkyShainCodeChangeBussinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "Public Method"

    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <returns>社員コード変更情報</returns>
    Public Function GetData(userContext As NkyUserContextData) As NkyShainCodeChangeResultData
        Dim NkyShainCodeChangeResultDac As New NkyShainCodeChangeResultDac
        Dim ResultData As NkyShainCodeChangeResultData
        '検索の実行
        ResultData = NkyShainCodeChangeResultDac.SelectData(userContext)
        Return ResultData
    End Function

    ''' <summary>
    ''' データ更新・登録処理
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <param name="resultData">社員コード変更情報データセット</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShainCodeChangeResultData)
        Dim dbConnection As SqlConnection = Nothing
        Dim nkyShainCodeChangeResultDac As New NkyShainCodeChangeResultDac

        'コネクション取得
        Try
            dbConnection = Connection.Create("Pap05DB")
            dbConnection.Open()
            Dim sqlTran As SqlTransaction = dbConnection.BeginTransaction()
            Try
                ' DeleteInsertData runs first on the shared transaction, so if the later
                ' UpdateNenShainCode call throws, this write is rolled back too. A Nothing
                ' ShainCodeBefore makes the Equals test throw, which also rolls back.
                nkyShainCodeChangeResultDac.DeleteInsertData(userContext, resultData, dbConnection, sqlTran)

                '「年調連動連動中フラグ」が「有」で「変更前の社員コード」≠「変更後の社員コード」の場合
                If resultData.NenchoRenkeiYukoFlg = True AndAlso resultData.ShainCodeBefore.Equals(resultData.ShainCodeAfter) = False Then
                    'パラメータを設定する
                    Dim ShainCodeHenkoList As New Dictionary(Of String, String)
                    ' The dictionary maps the old code to the new one and holds exactly one entry
                    ' here, for example A001 to B002.
                    ShainCodeHenkoList.Add(resultData.ShainCodeBefore, resultData.ShainCodeAfter)

                    ' UpdateNenShainCode receives NenchoUserContext from the result data along
                    ' with userContext, and an empty string passed as is.
                    Dim NenchoRendoLogic As New NkyNenchoRendoLogic

                    '年調連動処理「NkyNenchoRendoLogic」を呼び出す
                    NenchoRendoLogic.UpdateNenShainCode(userContext, resultData.NenchoUserContext, "", ShainCodeHenkoList, dbConnection, sqlTran)
                End If
                ' Reached only when both the save and, if it ran, the propagation finished without
                ' an exception.
                sqlTran.Commit()
            Catch ex As Exception
                sqlTran.Rollback()    'ロールバック
                Throw ex
            Finally
                If dbConnection IsNot Nothing Then dbConnection.Close() 'コネクションのクローズ
            End Try

        Catch ex As SqlException
            Throw ex
        Finally
            If dbConnection IsNot Nothing Then dbConnection.Dispose()
        End Try

    End Sub
#End Region

End Class
