' Reads, deletes and inserts the rows of M_NkyShoyoGensenOtsuran for one office, identified by
' JimushoID, through the DacBase execution helpers and the INkyDac contract. SelectInfo loads the
' rows into a fresh typed NkyShoyoGensenOtsuranData that GetInfo supplies. DeleteInfo followed by
' InsertInfo replaces an office's rows. Each public method takes an optional connection and
' transaction. When none is passed, the overload without a connection is used; otherwise the
' statement runs on the caller's connection and transaction, so it commits or rolls back with the
' caller's other work.
Imports System.Data.SqlClient
Imports System.Text

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersion("1.0.0")> _
Public Class NkyShoyoGensenOtsuranDac
    Inherits DacBase
    Implements INkyDac

    '''<summary>
    '''プロパティー TypeDataSetId
    '''</summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Callers pass this string to FindDataset on a composite result to locate the dataset
            ' this class reads and writes.
            Return "NkyShoyoGensenOtsuranData"
        End Get
    End Property

    ''' <summary>
    ''' NkyShoyoGensenOtsuranData を取得します。
    ''' </summary>
    ''' <returns>DataSet</returns>
    Private Function GetInfo() As DataSet

        ' ExecSelect receives this method as a factory, so each select fills a new, empty typed
        ' dataset instead of sharing one between calls.
        Dim dataSet As DataSet = New NkyShoyoGensenOtsuranData()
        ' String comparisons inside the dataset distinguish upper and lower case, including those
        ' made when it is later merged into another dataset.
        dataSet.CaseSensitive = True

        Return dataSet

    End Function

    ''' <summary>
    ''' NkyShoyoGensenOtsuranData を削除します。
    ''' </summary>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing) As Integer Implements INkyDac.DeleteInfo

        Dim paramSet As New DacBase.ParameterCollection
        Dim strSql As String = ""
        ' Only JimushoID narrows the delete, so every row of the office is removed in one
        ' statement, and 0 is returned when the office has none.
        strSql = strSql + "DELETE FROM M_NkyShoyoGensenOtsuran "
        strSql = strSql + "WHERE JimushoID = @JimushoID "
        paramSet.Add("@JimushoID", JimushoID)

        Dim DelCnt As Integer = 0

        If con Is Nothing Then
            DelCnt += ExecDelete(strSql, paramSet, DataVersion)
        Else
            ' Running on the caller's transaction lets a later failure roll this delete back
            ' together with the inserts that follow it.
            DelCnt += ExecDelete(con, trans, strSql, paramSet, DataVersion)
        End If

        Return DelCnt

    End Function

    ''' <summary>
    ''' NkyShoyoGensenOtsuranData を新規登録します。
    ''' </summary>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        Dim paramSet As New DacBase.ParameterCollection

        Dim sb As New StringBuilder
        sb.Append("INSERT INTO M_NkyShoyoGensenOtsuran ")
        sb.Append("           (JimushoID ")
        sb.Append("           ,GyoID ")
        sb.Append("           ,StartYmd ")
        sb.Append("           ,EndYmd ")
        sb.Append("           ,ShahoKojo ")
        sb.Append("           ,GensenZeiRitsu ")
        sb.Append("           ,LastUpdateUserID ")
        sb.Append("           ,LastUpdateTime) ")
        sb.Append("     VALUES ")
        sb.Append("           (@JimushoID ")
        sb.Append("           ,@GyoID ")
        sb.Append("           ,@StartYmd ")
        sb.Append("           ,@EndYmd ")
        sb.Append("           ,@ShahoKojo ")
        sb.Append("           ,@GensenZeiRitsu ")
        sb.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime comes from the database server clock at the moment each row is inserted,
        ' not from the DataRow.
        sb.Append(" ,GETDATE()) ")

        Dim strSql As String

        strSql = sb.ToString

        ' The parameters are declared once without values, and their values are overwritten for
        ' each row, so one command text and one parameter set serve the whole loop.
        paramSet.Add("@JimushoID")
        paramSet.Add("@GyoID")
        paramSet.Add("@StartYmd")
        paramSet.Add("@EndYmd")
        paramSet.Add("@ShahoKojo")
        paramSet.Add("@GensenZeiRitsu")
        paramSet.Add("@LastUpdateUserID")

        ' 更新件数
        Dim InsCnt As Integer = 0

        ' One INSERT runs per DataRow and the counts are summed, so three rows that each insert
        ' one record return 3. An empty table executes nothing and returns 0.
        For Each dr As DataRow In ds.Tables("M_NkyShoyoGensenOtsuran").Rows

            paramSet.Item("@JimushoID").Value = dr("JimushoID")
            paramSet.Item("@GyoID").Value = dr("GyoID")
            paramSet.Item("@StartYmd").Value = dr("StartYmd")
            paramSet.Item("@EndYmd").Value = dr("EndYmd")
            paramSet.Item("@ShahoKojo").Value = dr("ShahoKojo")
            paramSet.Item("@GensenZeiRitsu").Value = dr("GensenZeiRitsu")

            ' Every row is stamped with the same caller-supplied user, replacing any
            ' LastUpdateUserID already held in the DataRow.
            paramSet.Item("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                InsCnt += ExecInsert(strSql, paramSet, DataVersion)
            Else
                InsCnt += ExecInsert(con, trans, strSql, paramSet, DataVersion)
            End If

        Next

        Return InsCnt

    End Function

    ''' <summary>
    ''' NkyShoyoGensenOtsuranData を取得します。
    ''' </summary>
    ''' <returns>DataSet</returns>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = Nothing) As DataSet Implements INkyDac.SelectInfo

        Dim paramSet As New DacBase.ParameterCollection

        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,GyoID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,ShahoKojo ")
        sb.Append("      ,GensenZeiRitsu ")
        ' RowVersion is read back here, although InsertInfo does not supply it.
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyShoyoGensenOtsuran ")
        sb.Append("WHERE JimushoID = @JimushoID ")

        Dim strSql As String

        strSql = sb.ToString

        paramSet.Add("@JimushoID", JimushoID)

        ' データセットへの取得
        If con Is Nothing Then
            ' GetInfo is passed as the delegate that creates the dataset ExecSelect fills and
            ' returns.
            Return ExecSelect(strSql, paramSet, AddressOf GetInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, strSql, paramSet, AddressOf GetInfo, DataVersion)
        End If

    End Function

End Class
