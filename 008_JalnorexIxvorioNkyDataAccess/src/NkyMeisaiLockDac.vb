' Finds the latest entered salary month and bonus round for one office and internal ID, and sets
' or clears LockFlg on the matching salary or bonus detail rows. The two SELECT methods read the
' payment-date masters, take the top row after a descending sort, and fill typed DataSets built by
' the private factories. UpdateInfo picks the salary or bonus detail table from isKyuyo. It
' matches lastShikyuData against Tsuki for salary or Kai for bonus, which are the same columns the
' two SELECTs sort on. Each method either runs alone through DacBase or joins the caller's
' connection and transaction.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyMeisaiLockDac
    Inherits DacBase

#Region "SELECT"

    ''' <summary>
    ''' 給与支給日SELECT
    ''' </summary>
    ''' <param name="jimushoID">事業所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfoKyuyoLastTsuki(ByVal jimushoID As String, ByVal naibuID As Integer, _
                                          Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                          Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                          Optional ByVal dataVersion As Integer = 0) As DataSet

        Dim cmnd As New StringBuilder
        Dim param As New ParameterCollection

        ' TOP(1) with ORDER BY Tsuki DESC returns only the row with the highest month. For entered
        ' rows with Tsuki 4, 9 and 12, the result holds the 12 row. With no matching row, the
        ' table comes back empty.
        cmnd.Append("SELECT TOP(1) ")
        cmnd.Append("       JimushoID ")
        cmnd.Append("      ,NaibuID ")
        cmnd.Append("      ,ShikyuKbnID ")
        cmnd.Append("      ,Tsuki ")
        cmnd.Append("      ,Kai ")
        cmnd.Append("      ,StartYmd ")
        cmnd.Append("      ,EndYmd ")
        cmnd.Append("      ,Shikyubi ")
        cmnd.Append("      ,InputFlg ")
        cmnd.Append("      ,RowVersion ")
        cmnd.Append("      ,LastUpdateUserID ")
        cmnd.Append("      ,LastUpdateTime ")
        cmnd.Append("  FROM M_NkyKyuyoShikyubi ")
        cmnd.Append(" WHERE (JimushoID = @JimushoID) ")
        cmnd.Append("   AND (NaibuID = @NaibuID) ")
        cmnd.Append("   AND (ShikyuKbnID = 0) ")           '給与の場合0
        cmnd.Append("   AND (Kai = 1) ")                   '給与支給日は必ず回数1
        ' Only rows with InputFlg = 1 are considered, so rows with any other flag value never
        ' become the latest month.
        cmnd.Append("   AND (InputFlg = 1) ")
        cmnd.Append(" ORDER BY Tsuki DESC ")

        Dim scmname As String = cmnd.ToString

        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)

        ' With no connection the query runs alone; otherwise it joins the caller's transaction.
        If (con Is Nothing) Then
            Return ExecSelect(scmname, param, AddressOf GeKyuyoShikyubiTableInfo, dataVersion)
        Else
            Return ExecSelect(con, trans, scmname, param, AddressOf GeKyuyoShikyubiTableInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 賞与支給日SELECT
    ''' </summary>
    ''' <param name="jimushoID">事業所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfoShoyoLastKai(ByVal jimushoID As String, ByVal naibuID As Integer, _
                                          Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                          Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                          Optional ByVal dataVersion As Integer = 0) As DataSet

        Dim cmnd As New StringBuilder
        Dim param As New ParameterCollection

        ' Same TOP(1) pattern over the bonus master, but sorted by Kai. For entered rounds 1, 2
        ' and 3, the result holds round 3, and with no match the table is empty.
        cmnd.Append("SELECT TOP(1) ")
        cmnd.Append("       JimushoID ")
        cmnd.Append("      ,NaibuID ")
        cmnd.Append("      ,ShikyuKbnID ")
        cmnd.Append("      ,Tsuki ")
        cmnd.Append("      ,Kai ")
        cmnd.Append("      ,StartYmd ")
        cmnd.Append("      ,EndYmd ")
        cmnd.Append("      ,Shikyubi ")
        cmnd.Append("      ,InputFlg ")
        cmnd.Append("      ,RowVersion ")
        cmnd.Append("      ,LastUpdateUserID ")
        cmnd.Append("      ,LastUpdateTime ")
        cmnd.Append("  FROM M_NkyShoyoShikyubi ")
        cmnd.Append(" WHERE (JimushoID = @JimushoID) ")
        cmnd.Append("   AND (NaibuID = @NaibuID) ")
        cmnd.Append("   AND (ShikyuKbnID = 0) ")        '賞与の場合0
        cmnd.Append("   AND (Tsuki = 0) ")              '賞与支給日は必ず月0
        cmnd.Append("   AND (InputFlg = 1) ")
        cmnd.Append(" ORDER BY Kai DESC ")

        Dim scmname As String = cmnd.ToString

        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)

        If (con Is Nothing) Then
            Return ExecSelect(scmname, param, AddressOf GeShoyoShikyubiTableInfo, dataVersion)
        Else
            Return ExecSelect(con, trans, scmname, param, AddressOf GeShoyoShikyubiTableInfo, dataVersion)
        End If

    End Function


#End Region

#Region "UPDATE"

    ''' <summary>
    ''' 給与明細ロック情報更新処理
    ''' </summary>
    ''' <param name="jimushoID">事業所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="isKyuyo">給与ならTrue、賞与ならFalse</param>
    ''' <param name="isAllLock">一括ロックならTrue、一括ロック解除ならFalse</param>
    ''' <param name="lastShikyuData">給与なら当該年度の最終支給月、賞与なら当該年度の最終支給回数</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <remarks></remarks>
    Public Shadows Sub UpdateInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal isKyuyo As Boolean, ByVal isAllLock As Boolean, ByVal lastShikyuData As Integer, _
                            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                            Optional ByVal dataVersion As Integer = 0, _
                            Optional ByVal userID As String = "")

        ' Builds one UPDATE whose table and WHERE clause depend on isKyuyo. With isKyuyo True and
        ' lastShikyuData 12, it touches T_NkyKyuyoMeisai rows with Tsuki 12 and Kai 1. With
        ' isKyuyo False and lastShikyuData 3, it touches T_NkyShoyoMeisai rows with Tsuki 0 and
        ' Kai 3. All matching rows for the office and internal ID are updated.
        Dim param As New ParameterCollection
        Dim cmnd As New StringBuilder

        Try

            If isKyuyo Then
                '給与ロック
                cmnd.Append("UPDATE T_NkyKyuyoMeisai ")
                cmnd.Append("   SET LockFlg = @LockFlg ")
                cmnd.Append("      ,LastUpdateUserID = @LastUpdateUserID ")
                ' LastUpdateTime comes from the database server clock through GETDATE() rather
                ' than from a client-side DateTime.Now.
                cmnd.Append("      ,LastUpdateTime = GETDATE() ")
                cmnd.Append(" WHERE JimushoID = @JimushoID ")
                cmnd.Append("   AND NaibuID = @NaibuID ")
                cmnd.Append("   AND Tsuki = @lastShikyuData ")      '最終支給月
                cmnd.Append("   AND Kai = 1 ")                      '給与の場合、支給回数は1固定

            Else
                '賞与ロック
                cmnd.Append("UPDATE T_NkyShoyoMeisai ")
                cmnd.Append("   SET LockFlg = @LockFlg ")
                cmnd.Append("      ,LastUpdateUserID = @LastUpdateUserID ")
                cmnd.Append("      ,LastUpdateTime = GETDATE() ")
                cmnd.Append(" WHERE JimushoID = @JimushoID ")
                cmnd.Append("   AND NaibuID = @NaibuID ")
                cmnd.Append("   AND Tsuki = 0 ")                    '賞与の場合、支給月は0固定
                cmnd.Append("   AND Kai = @LastShikyuData ")        '最終支給回数

            End If

            Dim scmname As String = cmnd.ToString

            ' isAllLock is sent as the LockFlg value, so True locks the rows and False unlocks
            ' them. @LastShikyuData is added in both branches because each branch's SQL refers to
            ' it.
            param.Add("@LockFlg", isAllLock)
            param.Add("@JimushoID", jimushoID)
            param.Add("@NaibuID", naibuID)
            param.Add("@LastUpdateUserID", userID)
            param.Add("@LastShikyuData", lastShikyuData)

            Dim result As Integer
            ' Without a connection the update runs alone. Otherwise it joins the caller's
            ' transaction, so it commits or rolls back together with the caller's other work.
            If con Is Nothing Then
                result = ExecUpdate(scmname, param, dataVersion)
            Else
                result = ExecUpdate(con, trans, scmname, param, dataVersion)
            End If

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub

#End Region

#Region " private method "

    ''' <summary>
    ''' Factories passed to ExecSelect. Each returns an empty typed DataSet for its master with
    ''' CaseSensitive set, so string comparisons inside it distinguish case.
    ''' </summary>
    Private Function GeKyuyoShikyubiTableInfo() As DataSet
        Dim ds As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()
        ds.CaseSensitive = True
        Return ds
    End Function

    Private Function GeShoyoShikyubiTableInfo() As DataSet
        Dim ds As NkyShoyoShikyubiData = New NkyShoyoShikyubiData()
        ds.CaseSensitive = True
        Return ds
    End Function

#End Region

End Class
