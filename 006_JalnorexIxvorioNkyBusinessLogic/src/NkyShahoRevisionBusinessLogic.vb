' Reads and revises santei data, and recalculates wage details affected by a fixed-pay change.
' GetSanteiData forwards two business dates and a start year-month to NkyShahoRevisionResultDac.
' SetData saves the given data through DeleteInsertData and then runs
' NkyShahoCalcLogic.CalcSantei, which opens its own connection and transaction, so its rollback
' covers only the calculation. GetKoteikyuHendoCalcData reads detail rows for a month and clears
' their lock flags. It then writes them back, runs the recalculation and reads the refreshed rows,
' and everything after the first read uses one transaction on the Pap05DB connection.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 社保情報改定クラス
''' </summary>
<ClassVersion("1.4.0")> Public Class NkyShahoRevisionBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "Public Method"

    ''' <summary>
    ''' データ取得処理（算定情報）
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <param name="GyomuDate1">業務日付(1)</param>
    ''' <param name="GyomuDate2">業務日付(2)</param>
    ''' <param name="santeiKaishiYm">算定開始年月</param>
    ''' <returns>新規候補取得情報</returns>
    Public Function GetSanteiData(ByVal userContext As NkyUserContextData, ByVal GyomuDate1 As String, ByVal GyomuDate2 As String, _
                                  ByVal santeiKaishiYm As String) As NkyShahoRevisionResultData

        Dim shahoDac As New NkyShahoRevisionResultDac
        Dim resultData As NkyShahoRevisionResultData
        '検索の実行
        resultData = shahoDac.SelectSanteiData(userContext, GyomuDate1, GyomuDate2, santeiKaishiYm)

        '結果を返却
        Return resultData

    End Function

    ''' <summary>
    ''' データ登録処理（算定情報）
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <param name="resultData">算定情報</param>
    ''' <param name="santeiKaishiYm">算定開始年月</param>
    ''' <param name="printBtnFlg">帳票出力ボタン押下フラグ</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShahoSanteiData, _
                       ByVal santeiKaishiYm As String, ByVal printBtnFlg As Boolean)

        Dim shahoDac As New NkyShahoRevisionResultDac

        shahoDac.DeleteInsertData(userContext, resultData, santeiKaishiYm, printBtnFlg)

        '算定処理
        Dim CalcLogic As New NkyShahoCalcLogic
        ' CalcSantei is called without kanriID, so it runs with its default of 0.
        CalcLogic.CalcSantei(userContext)

        Return

    End Sub
    ''' <summary>
    ''' データ取得処理（固定給変動時のメッセージ出力対象）
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>固定給変動時のメッセージ出力対象</returns>
    Public Function GetKoteikyuHendoCalcData(ByVal userContext As NkyUserContextData, ByVal tsuki As Integer) As DataSet

        Dim shahoDac As New NkyShahoRevisionResultDac
        Dim resultDs As DataSet = Nothing
        Dim connection As SqlConnection = Nothing
        Dim meisaiDs As DataSet = Nothing

        '固定給額変動により、賃金が変動する対象を取得

        Try
            ' Fully qualified because the local variable named connection hides the Connection
            ' class here, since VB names are not case-sensitive.
            connection = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
            connection.Open()

            'トランザクション開始
            Dim sqlTran As SqlTransaction = connection.BeginTransaction()
            ' SelectMeisaiData is not given the connection or transaction that the later three
            ' calls receive.
            Try
                '給与情報のデータセットを取得
                meisaiDs = shahoDac.SelectMeisaiData(userContext, tsuki)

                '取得した給与情報をループして算定処理を呼び出す
                For Each drv As DataRow In meisaiDs.Tables("T_NkyKyuyoMeisai").Rows
                    ' Only the in-memory rows change here. If table T_NkyKyuyoMeisai is missing,
                    ' Tables returns Nothing, this loop throws, and the transaction rolls back.
                    drv.Item("LockFlg") = False
                Next

                '給与計算の残業単価取得処理で、ロック判定を行っているため、
                '一度、ロックフラグをクリアしてから残業計算を行う
                shahoDac.DeleteInsertCalcData(userContext, meisaiDs, connection, sqlTran)

                '通勤手当を算定テーブルへ格納
                shahoDac.StoredMesaiReCalc(userContext, connection, sqlTran)

                '最新の給与情報を取得
                resultDs = shahoDac.SelectCalcData(userContext, connection, sqlTran)

                ' One commit covers the write-back of cleared flags, the recalculation and the
                ' final read. A failure in any of them rolls back the work done on this
                ' transaction.
                sqlTran.Commit()
            Catch ex As Exception
                sqlTran.Rollback()
                Throw ex
            Finally
                If connection IsNot Nothing Then connection.Close()
            End Try

        Catch ex As Exception
            Throw ex
        Finally
            If connection IsNot Nothing Then connection.Dispose()
            shahoDac = Nothing
            ' Only resultDs leaves the method, so the detail DataSet is disposed here on both
            ' paths.
            If meisaiDs IsNot Nothing Then meisaiDs.Dispose()
        End Try

        Return resultDs

    End Function 'GetKoteikyuHendoCalcData

#End Region

End Class
