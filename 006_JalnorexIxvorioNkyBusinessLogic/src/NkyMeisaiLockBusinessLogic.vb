' Reads the latest kyuyo month and shoyo kai, counts the detail rows for a chosen month or kai,
' and updates lock flags in one transaction. Every call builds a new DAC and uses the user's
' JimushoID and Komonsaki NaibuID. IkkatsuUpdateLockFlg is the only method that opens its own
' connection. The class holds no state, so the methods can be called in any order.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

Public Class NkyMeisaiLockBusinessLogic
    Inherits BusinessLogicBase


    Public Function GetKyuyoLastTsuki(ByVal userContextData As NkyUserContextData) As DataSet
        Dim dac As New NkyMeisaiLockDac
        Dim ds As DataSet = dac.SelectInfoKyuyoLastTsuki( _
                                            userContextData.JimushoID, _
                                            userContextData.Komonsaki.NaibuID, _
                                            Nothing, Nothing, 0)
        Return ds


    End Function

    ''' <summary>
    ''' tsuki goes straight to NkyKyuyoMeisaiDac.GetCountInfo, so the caller chooses which month is
    ''' counted.
    ''' </summary>
    Public Function GetKyuyoMeisaiCount(ByVal userContextData As NkyUserContextData, ByVal tsuki As Integer) As Integer
        Dim dac As New NkyKyuyoMeisaiDac

        Dim count As Integer = dac.GetCountInfo( _
                                        userContextData.JimushoID, _
                                        userContextData.Komonsaki.NaibuID, _
                                        tsuki, _
                                        Nothing, Nothing, 0)

        Return count

    End Function


    Public Function GetShoyoLastKai(ByVal userContextData As NkyUserContextData) As DataSet
        Dim dac As New NkyMeisaiLockDac
        Dim ds As DataSet = dac.SelectInfoShoyoLastKai( _
                                            userContextData.JimushoID, _
                                            userContextData.Komonsaki.NaibuID, _
                                            Nothing, Nothing, 0)
        Return ds


    End Function
    ''' <summary>
    ''' Mirrors GetKyuyoMeisaiCount, but uses NkyShoyoMeisaiDac and a kai number instead of a month.
    ''' </summary>
    Public Function GetShoyoMeisaiCount(ByVal userContextData As NkyUserContextData, ByVal kai As Integer) As Integer
        Dim dac As New NkyShoyoMeisaiDac

        Dim count As Integer = dac.GetCountInfo( _
         userContextData.JimushoID, _
                                        userContextData.Komonsaki.NaibuID, _
                                        kai, _
                                        Nothing, Nothing, 0)
        Return count

    End Function

    ''' <summary>
    ''' isKyuyo, isAllLock and lastShikyuData are passed unchanged to NkyMeisaiLockDac.UpdateInfo,
    ''' together with SubSystemVersion and UserID. What they select is decided there.
    ''' </summary>
    Public Sub IkkatsuUpdateLockFlg(ByVal userContextData As NkyUserContextData, _
                                    ByVal isKyuyo As Boolean, ByVal isAllLock As Boolean, _
                                    ByVal lastShikyuData As Integer)


        Dim dac As New NkyMeisaiLockDac
        Dim sqlCon As SqlConnection
        Dim sqlTran As SqlTransaction

        Try
            ' This method owns the connection named Pap05DB, and the Finally block disposes it
            ' whether the update commits or throws.
            sqlCon = Connection.Create("Pap05DB")
            sqlCon.Open()

            'トランザクション処理
            sqlTran = sqlCon.BeginTransaction

            ' The DAC receives both the connection and the transaction, so its statements commit
            ' or roll back as one unit.
            dac.UpdateInfo(userContextData.JimushoID, _
                                    userContextData.Komonsaki.NaibuID, _
                                    isKyuyo, _
                                    isAllLock, _
                                    lastShikyuData, _
                                    sqlCon, sqlTran, _
                                    userContextData.SubSystemVersion, userContextData.User.UserID)

            sqlTran.Commit()
        Catch ex As Exception
            ' Rollback runs only when a transaction was begun. Throw then rethrows the original
            ' exception with its stack trace.
            If Not sqlTran Is Nothing Then
                sqlTran.Rollback()
            End If
            Throw
        Finally
            If Not sqlCon Is Nothing Then
                sqlCon.Dispose()
            End If
        End Try


    End Sub

End Class
