' Reads, deletes and inserts the M_NkyShoyoGensenOtsuran rows of one office whose validity period
' contains a given day, through DacBase and the INkyHistoryDac contract. SelectInfo and DeleteInfo
' select rows by testing the StartYmd argument against each row's StartYmd to EndYmd range.
' InsertInfo writes every row of the supplied dataset after stamping audit values on it. A
' caller-supplied connection and transaction are used when present, so a delete and the insert
' that follows can share one transaction.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess

<ClassVersion("11.0.0")> _
Public Class NkyShoyoGensenOtsuranHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac
    ''' <summary>
    ''' テーブル名表示プロパティー
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' This is the same key as in the non-history DAC, so both resolve to the same dataset
            ' inside a composite result.
            Return "NkyShoyoGensenOtsuranData"
        End Get
    End Property

    ''' <summary>
    ''' 履歴一覧データの取得
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, _
                        Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing) As DataSet Implements INkyHistoryDac.SelectInfo

        Dim paramSet As New DacBase.ParameterCollection

        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,GyoID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,ShahoKojo ")
        sb.Append("      ,GensenZeiRitsu ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyShoyoGensenOtsuran ")
        sb.Append("WHERE JimushoID = @JimushoID ")
        ' BETWEEN includes both ends, so a row matches when the given day equals its StartYmd or
        ' its EndYmd, as well as any day strictly inside. A day outside every period returns an
        ' empty table.
        sb.Append("  AND @StartYmd BETWEEN StartYmd AND EndYmd ")

        Dim strSql As String
        strSql = sb.ToString

        paramSet.Add("@JimushoID", JimushoID)
        ' The day is passed as a string. The comparison with the period columns therefore depends
        ' on its text ordering like those columns, as the eight-digit yyyyMMdd form built by the
        ' caller does.
        paramSet.Add("@StartYmd", StartYmd)

        ' データセットへの取得
        If con Is Nothing Then
            Return ExecSelect(strSql, paramSet, AddressOf GetInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSql, paramSet, AddressOf GetInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' NkyShoyoGensenOtsuranData を取得します。
    ''' </summary>
    ''' <returns>DataSet</returns>
    Private Function GetInfo() As DataSet

        ' ExecSelect calls this through the delegate, so each history select fills its own new
        ' typed dataset with case-sensitive comparisons.
        Dim dataSet As DataSet = New NkyShoyoGensenOtsuranData()
        dataSet.CaseSensitive = True

        Return dataSet

    End Function

    ''' <summary> 
    ''' テーブルへのデータの追加 
    ''' </summary> 
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = Nothing, Optional ByVal userID As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        ' The caller's DataRows are changed in place, so after the call the passed dataset carries
        ' the user and time that were written.
        For Each dr As DataRow In ds.Tables("M_NkyShoyoGensenOtsuran").Rows
            dr.Item("LastUpdateUserID") = userID
            ' The time comes from the application machine's clock, while the non-history insert
            ' uses the database server's GETDATE.
            dr.Item("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' The whole dataset and the table name are handed to the base class, which performs
            ' the insert, and its count is returned unchanged.
            Return ExecInsert(ds, "M_NkyShoyoGensenOtsuran", "M_NkyShoyoGensenOtsuran", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShoyoGensenOtsuran", "M_NkyShoyoGensenOtsuran", con, trans, dataVersion)
        End If
    End Function
    ''' <summary>
    ''' テーブルからのデータの削除
    ''' </summary>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = Nothing _
                               ) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim paramSet As New DacBase.ParameterCollection
        Dim strSql As String = ""
        strSql = strSql + "DELETE FROM M_NkyShoyoGensenOtsuran "
        strSql = strSql + "WHERE JimushoID = @JimushoID "
        ' This is the same period test as SelectInfo, so only rows whose period contains StartYmd
        ' are removed, and the office's rows for other periods stay.
        strSql = strSql + "AND @StartYmd BETWEEN StartYmd AND EndYmd "
        paramSet.Add("@JimushoID", JimushoID)
        paramSet.Add("@StartYmd", StartYmd)
        Dim DelCnt As Integer = 0

        If con Is Nothing Then
            DelCnt += ExecDelete(strSql, paramSet, DataVersion)
        Else
            DelCnt += ExecDelete(con, trans, strSql, paramSet, DataVersion)
        End If

        Return DelCnt

    End Function
End Class
