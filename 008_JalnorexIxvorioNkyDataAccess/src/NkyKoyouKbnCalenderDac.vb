' Reads, deletes and inserts rows of M_NkyKoyouKbnCalender for one JimushoID and NaibuID, using
' DacBase's ExecSelect, ExecDelete and ExecInsert. Every read returns the typed
' NkyKoyouKbnCalenderData built by GetNkyKoyouKbnCalender. SelectInfoShahoRevision narrows the
' read to rows valid on a business date whose Tsuki is one of three consecutive months. Each
' method opens its own connection when con is Nothing, or otherwise uses the caller's connection
' and transaction, so a caller can run a delete and an insert in one transaction.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyKoyouKbnCalenderDac テーブルのCRUDを行うDataAccess層クラス
''' </summary>
''' <remarks></remarks>
Public Class NkyKoyouKbnCalenderDac
    Inherits DacBase
    Implements INkyDac, INkyBatchSelectDac


    ''' <summary>データセット名取得用プロパティ</summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            ' Callers such as SelectDataEach use this name to find the part of a larger result
            ' DataSet that the rows are merged into.
            Return "NkyKoyouKbnCalenderData"
        End Get
    End Property


    ''' <summary>
    ''' SELECT句作成
    ''' </summary>
    ''' <returns>SELECT句</returns>
    ''' <remarks></remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' Only the statement text is returned. Whoever runs it must bind @JimushoID and @NaibuID.
        ' Its column list is the same as the one SelectInfo uses.
        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KisanNissu ")
        sql.Append("      ,KisanNissuKbn ")
        sql.Append("      ,ShoteiRoudouNissu ")
        sql.Append("      ,ShoteiRoudouJikan ")
        sql.Append("      ,ShoteiRoudouJikanKbn ")
        sql.Append("      ,ShoteiKyujitsuNissu ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKoyouKbnCalender ")
        sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")

        Return sql.ToString()
    End Function

    ''' <summary>
    ''' M_NkyKoyouKbnCalender からデータを取得する。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' Returns every calendar row for the office and NaibuID, with no date filter. There is no
        ' ORDER BY, so the database decides the row order.
        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KisanNissu ")
        sql.Append("      ,KisanNissuKbn ")
        sql.Append("      ,ShoteiRoudouNissu ")
        sql.Append("      ,ShoteiRoudouJikan ")
        sql.Append("      ,ShoteiRoudouJikanKbn ")
        sql.Append("      ,ShoteiKyujitsuNissu ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKoyouKbnCalender ")
        sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")

        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            'コネクションを作成する場合
            Return MyBase.ExecSelect(sql.ToString(), params, AddressOf GetNkyKoyouKbnCalender, dataVersion)
        Else
            'コネクションを引き継ぐ場合
            Return MyBase.ExecSelect(con, trans, sql.ToString(), params, AddressOf GetNkyKoyouKbnCalender, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' M_NkyKoyouKbnCalender からデータを取得する。
    ''' 標準報酬月額改定で使用する。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfoShahoRevision(ByVal jimushoID As String, _
                                            ByVal naibuID As Integer, _
                                            ByVal gyomuYmd As String, _
                                            ByVal santeiKaishiYm As String, _
                                            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                            Optional ByVal dataVersion As Integer = 0) As DataSet

        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KisanNissu ")
        sql.Append("      ,KisanNissuKbn ")
        sql.Append("      ,ShoteiRoudouNissu ")
        sql.Append("      ,ShoteiRoudouJikan ")
        sql.Append("      ,ShoteiRoudouJikanKbn ")
        sql.Append("      ,ShoteiKyujitsuNissu ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKoyouKbnCalender ")
        sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
        ' Only rows whose StartYmd–EndYmd span contains gyomuYmd are kept. gyomuYmd must be in the
        ' same text form as those columns for the comparison to work.
        sql.Append("    AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("    AND (Tsuki = @SanteiKaishiStart1 OR Tsuki = @SanteiKaishiStart2 OR Tsuki = @SanteiKaishiStart3) ")
        Dim santeiKaishiStart1 As Integer
        Dim santeiKaishiStart2 As Integer
        Dim santeiKaishiStart3 As Integer
        ' Takes the characters from index 4 on, so a "YYYYMM" value yields its month as an
        ' Integer. Input shorter than four characters, or non-numeric after index 4, throws.
        Dim santeiKaishiTuki As Integer = CInt(santeiKaishiYm.Substring(4))
        santeiKaishiStart1 = santeiKaishiTuki
        ' The second month is the one after the start month, wrapping past December. For example,
        ' start 12 gives 12 − 11 = 1, and start 4 gives 5.
        If santeiKaishiTuki >= 12 Then
            santeiKaishiStart2 = santeiKaishiTuki - 11
        Else
            santeiKaishiStart2 = santeiKaishiTuki + 1
        End If
        ' The third month is two after the start month, with the same wrap. Start 11 gives 1,
        ' start 12 gives 2 and start 4 gives 6, so the three Tsuki values are 11/12/1, 12/1/2 and
        ' 4/5/6.
        If santeiKaishiTuki >= 11 Then
            santeiKaishiStart3 = santeiKaishiTuki - 10
        Else
            santeiKaishiStart3 = santeiKaishiTuki + 2
        End If

        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@GyomuYmd", gyomuYmd)
        ' The months are bound as Integers to match the Tsuki comparisons in the statement.
        params.Add("@SanteiKaishiStart1", santeiKaishiStart1)
        params.Add("@SanteiKaishiStart2", santeiKaishiStart2)
        params.Add("@SanteiKaishiStart3", santeiKaishiStart3)

        ' With no connection, the overload that opens its own is used. Otherwise the caller's
        ' connection and transaction are used.
        If con Is Nothing Then
            'コネクションを作成する場合
            Return MyBase.ExecSelect(sql.ToString(), params, AddressOf GetNkyKoyouKbnCalender, dataVersion)
        Else
            'コネクションを引き継ぐ場合
            Return MyBase.ExecSelect(con, trans, sql.ToString(), params, AddressOf GetNkyKoyouKbnCalender, dataVersion)
        End If

    End Function


    ''' <summary>
    ''' M_NkyKoyouKbnCalender から指定された事務所、内部IDに紐づくデータを全件物理削除する。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>更新したレコード数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Removes every calendar row for the office and NaibuID, whatever its dates, and returns
        ' the count reported by ExecDelete.
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyKoyouKbnCalender "
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            'コネクションを作成する場合
            Return MyBase.ExecDelete(sql, params, dataVersion)

        Else
            'コネクションを引き継ぐ場合
            Return MyBase.ExecDelete(con, trans, sql, params, dataVersion)

        End If

    End Function

    ''' <summary>
    ''' Insert処理
    ''' </summary>
    ''' <param name="ds">Insert対象DataSet</param>
    ''' <param name="con">SQL接続インスタンス(省略可能)</param>
    ''' <param name="trans">Transaction(省略可能)</param>
    ''' <param name="dataVersion">適用バージョン(省略時：0)</param>
    ''' <param name="userID">ログインユーザID</param>
    ''' <returns>戻り値 実行件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo

        'ユーザID、更新日時はDac内で持つ
        Dim dr As DataRow
        ' Every row of the M_NkyKoyouKbnCalender table is stamped with userID and the current
        ' local time, overwriting any values the caller set. DateTime.Now is read once per row.
        ' The DataSet must contain a table of that name, or ds.Tables returns Nothing and the loop
        ' throws.
        For Each dr In ds.Tables("M_NkyKoyouKbnCalender").Rows
            dr("LastUpdateUserID") = userID
            dr("LastUpdateTime") = DateTime.Now
        Next

        ' The table name is passed twice, once for each name argument ExecInsert takes.
        If con Is Nothing Then
            'コネクションを作成する場合
            Return MyBase.ExecInsert(ds, "M_NkyKoyouKbnCalender", "M_NkyKoyouKbnCalender", dataVersion)
        Else
            'コネクションを引き継ぐ場合
            Return MyBase.ExecInsert(ds, "M_NkyKoyouKbnCalender", "M_NkyKoyouKbnCalender", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' DataSet定義を取得する。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNkyKoyouKbnCalender() As DataSet


        ' CaseSensitive makes string comparisons inside this DataSet, such as Select filters and
        ' constraints, distinguish upper and lower case.
        Dim defaultDataSet As New NkyKoyouKbnCalenderData
        defaultDataSet.CaseSensitive = True                  '大文字・小文字を区別する

        Return defaultDataSet

    End Function
End Class
