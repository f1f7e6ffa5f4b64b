' Runs one database calculation in three modes, each in its own connection and transaction.
' CalcSantei, CalcTokusou and CalcRyoritsu differ only in the mode string "1", "2" or "3" handed
' to NkyShahoCalcDac.UpdateData. Each also passes the office, the client, the subsystem version,
' the client's FromJigyoNendo as a yyyyMMdd string, kanriID and the user ID. Each method opens a
' connection named Pap05DB, commits if UpdateData returns, and rolls back and rethrows if it does
' not. It then closes and disposes the connection. Failure always comes back as an exception,
' never as a False result.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports NkyUserContextData = Jalnorex.Ixvorio.Nky.Data.NkyUserContextData
Imports Connection = Jalnorex.Ixvorio.Framework.DataAccess.Connection
Imports NkyShahoCalcDac = Jalnorex.Ixvorio.Nky.DataAccess.NkyShahoCalcDac
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
'''SP_Nky_Calc_Santei 実行クラス
''' </summary>
<ClassVersion("1.0.5")> Public Class NkyShahoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "算定処理"

    ''' <summary>
    ''' 算定処理のストアドを呼び出す
    ''' </summary>
    Public Function CalcSantei(ByVal usercontext As NkyUserContextData, Optional ByVal kanriID As Integer = 0) As Boolean

        ' Declared as Nothing outside the Try so the outer Finally can test it when
        ' Connection.Create throws before anything is assigned.
        Dim dbConnection As SqlConnection = Nothing
        Dim CalcDac As NkyShahoCalcDac = New NkyShahoCalcDac
        Try

            'コネクション取得~コミット/ロールバック/コネクションClose
            dbConnection = Connection.Create("Pap05DB")
            dbConnection.Open()

            'トランザクション開始
            Dim sqlTran As SqlTransaction = dbConnection.BeginTransaction()

            ' BeginTransaction sits outside this inner Try, so a failure there skips the rollback
            ' and goes straight to the outer handlers. kanriID is 0 when the caller leaves it out.
            Try
                'ストアドプロシージャの呼び出し
                CalcDac.UpdateData(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, dbConnection, sqlTran, usercontext.SubSystemVersion, _
                                   usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), "1", kanriID, usercontext.User.UserID)
                ' Commit is reached only after UpdateData returns without throwing.
                sqlTran.Commit()
            Catch ex As Exception
                ' Rollback undoes whatever UpdateData wrote on this transaction before the
                ' exception is passed up.
                sqlTran.Rollback()
                Throw ex
            Finally
                ' The connection is closed on both the success and failure paths, and the outer
                ' Finally then disposes it.
                If dbConnection IsNot Nothing Then dbConnection.Close()
            End Try
        Catch ex As SqlException
            Throw ex
        Finally
            ' This runs even when Create or Open failed, which is why dbConnection is checked for
            ' Nothing.
            If dbConnection IsNot Nothing Then dbConnection.Dispose()
            CalcDac = Nothing
        End Try

        ' Reached only when no exception escaped, so this method never returns False.
        Return True

    End Function

    ''' <summary>
    ''' 算定処理のストアドを呼び出す
    ''' </summary>
    Public Function CalcTokusou(ByVal usercontext As NkyUserContextData, Optional ByVal kanriID As Integer = 0) As Boolean

        Dim dbConnection As SqlConnection = Nothing
        Dim CalcDac As NkyShahoCalcDac = New NkyShahoCalcDac


        Try

            'コネクション取得~コミット/ロールバック/コネクションClose
            dbConnection = Connection.Create("Pap05DB")
            dbConnection.Open()

            'トランザクション開始
            Dim sqlTran As SqlTransaction = dbConnection.BeginTransaction()

            ' Same connection and transaction flow as CalcSantei. Only the mode string "2" passed
            ' to UpdateData differs.
            Try
                '特別徴収ストアドプロシージャの呼び出し
                CalcDac.UpdateData(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, dbConnection, sqlTran, usercontext.SubSystemVersion, _
                                   usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), "2", kanriID, usercontext.User.UserID)

                sqlTran.Commit()
            Catch ex As Exception
                sqlTran.Rollback()
                Throw ex
            Finally
                If dbConnection IsNot Nothing Then dbConnection.Close()
            End Try
        Catch ex As SqlException
            Throw ex
        Finally
            If dbConnection IsNot Nothing Then dbConnection.Dispose()
            CalcDac = Nothing
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 算定処理のストアドを呼び出す
    ''' </summary>
    Public Function CalcRyoritsu(ByVal usercontext As NkyUserContextData, Optional ByVal kanriID As Integer = 0) As Boolean

        Dim dbConnection As SqlConnection = Nothing
        Dim CalcDac As NkyShahoCalcDac = New NkyShahoCalcDac


        Try

            'コネクション取得~コミット/ロールバック/コネクションClose
            dbConnection = Connection.Create("Pap05DB")
            dbConnection.Open()

            'トランザクション開始
            Dim sqlTran As SqlTransaction = dbConnection.BeginTransaction()

            ' Same flow again, with the mode string "3".
            Try
                'ストアドプロシージャの呼び出し
                CalcDac.UpdateData(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, dbConnection, sqlTran, usercontext.SubSystemVersion, _
                                   usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), "3", kanriID, usercontext.User.UserID)

                sqlTran.Commit()
            Catch ex As Exception
                sqlTran.Rollback()
                Throw ex
            Finally
                If dbConnection IsNot Nothing Then dbConnection.Close()
            End Try
        Catch ex As SqlException
            Throw ex
        Finally
            If dbConnection IsNot Nothing Then dbConnection.Dispose()
            CalcDac = Nothing
        End Try

        Return True

    End Function

#End Region

End Class
