' Reads, deletes and inserts rows of M_NkyKoyouKbn, the employment-category history kept per
' office ID and internal ID, through the INkyHistoryDac contract. SelectInfo and DeleteInfo use
' the same WHERE clause, so a delete removes exactly the rows a select with the same office,
' internal ID and business date would return at that moment. InsertInfo writes every row of the
' caller's M_NkyKoyouKbn table, one statement per row. Each public method uses the base class's
' connectionless overload when con is Nothing. Otherwise it runs on the caller's connection and
' transaction, which lets a caller delete and reinsert inside one transaction.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKoyouKbnData
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text


' -----------------------------------------------------------------
' <summary>
''' 雇用区分_抽象IF
''' </summary>
' -----------------------------------------------------------------
<ClassVersion("1.0.0")> _
Public Class NkyKoyouKbnHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

#Region "Public Property"
    ''' <summary>取り扱うTypeDataSetID</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Callers such as NkyKyuyoAmanoKintaiResultDac use this value as the key for
            ' FindDataset, so changing it changes which sub-dataset is read from and written to.
            TypeDataSetId = "NkyKoyouKbnData"
        End Get
    End Property
#End Region

#Region "従業員区分履歴　抽出"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     従業員区分履歴を抽出します。</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">DataVersion</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection

        'SQL文字列作成
        Dim sql As New StringBuilder()
        ' RowVersion and the last-update columns are read back with the data columns, but
        ' InsertInfo never writes RowVersion and sets LastUpdateTime on the server.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoyouKbnName ")
        sql.Append("      ,NichiShoteiRoudouJikan ,ShoteiRoudouInputKbn ,TsukiShoteiRoudouNissu ")
        sql.Append("      ,TsukiShoteiRoudouNissuKbn ,TsukiShoteiRoudouJikan ,TsukiShoteiRoudouJikanKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKoyouKbn ")
        ' A row matches when the business date lies in its StartYmd to EndYmd range with both ends
        ' included, so a row starting or ending on that very date is returned. GyomuDate is a
        ' string, so StartYmd and EndYmd must hold values comparable with the eight-digit
        ' year-month-day form the caller passes.
        sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
        Dim selectSql As String = sql.ToString()

        'パラメータコレクションにパラメータを追加(項目名指定)
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)
        prmCol.Add("@GyomuDate", GyomuDate)

        'SELECT文実行
        If con Is Nothing Then
            ' The con test picks the base overload; when a connection is given, trans goes with it
            ' so the read runs inside the caller's transaction.
            SelectInfo = MyBase.ExecSelect(selectSql, prmCol, AddressOf GetKoyouKbnHistory, DataVersion)
        Else
            SelectInfo = MyBase.ExecSelect(con, trans, selectSql, prmCol, AddressOf GetKoyouKbnHistory, DataVersion)
        End If

    End Function

    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     データセットを作成します。</summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Private Function GetKoyouKbnHistory() As DataSet
        ' Each call creates a new typed instance, so separate reads never share rows.
        ' CaseSensitive = True makes string comparisons inside the DataSet, such as Select filters
        ' and unique constraints, tell upper and lower case apart.
        Dim ds As New NkyKoyouKbnData
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

#Region "従業員区分履歴　追加"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     従業員区分履歴データセット内容を追加します。</summary>
    ''' <param name="ds">保存対象データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">サブシステム区分</param>
''' <param name="UserID">
''' UserID(未使用)
''' </param>
    ''' <returns>int：処理件数</returns>
    ''' <remarks>
    ''' </remarks>
''' -----------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection
        ' RowVersion is not in the column list and LastUpdateTime comes from GETDATE() on the
        ' server, so neither value held in the DataSet is written.
        Dim sql As StringBuilder
        sql = New StringBuilder()
        sql.Append("INSERT INTO M_NkyKoyouKbn ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoyouKbnName ")
        sql.Append("           ,NichiShoteiRoudouJikan ,ShoteiRoudouInputKbn ,TsukiShoteiRoudouNissu ")
        sql.Append("           ,TsukiShoteiRoudouNissuKbn ,TsukiShoteiRoudouJikan ,TsukiShoteiRoudouJikanKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@KoyouKbnID ")
        sql.Append("           ,@StartYmd ")
        sql.Append("           ,@EndYmd ")
        sql.Append("           ,@KoyouKbnName ")
        sql.Append("           ,@NichiShoteiRoudouJikan ,@ShoteiRoudouInputKbn ,@TsukiShoteiRoudouNissu ")
        sql.Append("           ,@TsukiShoteiRoudouNissuKbn ,@TsukiShoteiRoudouJikan ,@TsukiShoteiRoudouJikanKbn ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")
        Dim strSql As String = sql.ToString()

        'パラメータコレクションにパラメータを追加(項目名指定)
        prmCol.Add("@JimushoID")
        prmCol.Add("@NaibuID")
        prmCol.Add("@KoyouKbnID")
        prmCol.Add("@StartYmd")
        prmCol.Add("@EndYmd")
        prmCol.Add("@KoyouKbnName")
        prmCol.Add("@NichiShoteiRoudouJikan")
        prmCol.Add("@ShoteiRoudouInputKbn")
        prmCol.Add("@TsukiShoteiRoudouNissu")
        prmCol.Add("@TsukiShoteiRoudouNissuKbn")
        prmCol.Add("@TsukiShoteiRoudouJikan")
        prmCol.Add("@TsukiShoteiRoudouJikanKbn")
        prmCol.Add("@LastUpdateUserID")

        '処理件数初期化
        InsertInfo = 0

        'テーブル項目入力
        With ds.Tables("M_NkyKoyouKbn")
            ' Each row in the table produces one INSERT and the counts are summed, so three rows
            ' that each insert one record return 3. An empty table runs nothing and returns 0. The
            ' table must exist under the name M_NkyKoyouKbn.
            For Each Row As DataRow In .Rows

                prmCol("@JimushoID").Value = Row("JimushoID")
                prmCol("@NaibuID").Value = Row("NaibuID")
                prmCol("@KoyouKbnID").Value = Row("KoyouKbnID")
                prmCol("@StartYmd").Value = Row("StartYmd")
                prmCol("@EndYmd").Value = Row("EndYmd")
                prmCol("@KoyouKbnName").Value = Row("KoyouKbnName")
                prmCol("@NichiShoteiRoudouJikan").Value = Row("NichiShoteiRoudouJikan")
                prmCol("@ShoteiRoudouInputKbn").Value = Row("ShoteiRoudouInputKbn")
                prmCol("@TsukiShoteiRoudouNissu").Value = Row("TsukiShoteiRoudouNissu")
                prmCol("@TsukiShoteiRoudouNissuKbn").Value = Row("TsukiShoteiRoudouNissuKbn")
                prmCol("@TsukiShoteiRoudouJikan").Value = Row("TsukiShoteiRoudouJikan")
                prmCol("@TsukiShoteiRoudouJikanKbn").Value = Row("TsukiShoteiRoudouJikanKbn")
                ' The user ID is copied from the row itself, so the caller must set
                ' LastUpdateUserID on each row before calling.
                prmCol("@LastUpdateUserID").Value = Row("LastUpdateUserID")

                ' With a connection, every row's insert joins trans, so a rollback of that
                ' transaction also undoes rows inserted earlier in this loop.
                If con Is Nothing Then
                    InsertInfo += MyBase.ExecInsert(strSql, prmCol, DataVersion)
                Else
                    InsertInfo += MyBase.ExecInsert(con, trans, strSql, prmCol, DataVersion)
                End If
            Next
        End With
    End Function

#End Region

#Region "従業員区分履歴　削除"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     従業員区分履歴データセット内容を削除します。</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">サブシステム区分</param>
    ''' <returns>int：処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        'パラメータコレクション作成
        Dim prmCol As New ParameterCollection
        Dim sql As String

        'SQL文字列作成
        sql = ""
        sql += "DELETE FROM M_NkyKoyouKbn "
        ' This is the same filter as SelectInfo: only ranges containing the business date are
        ' removed, and rows of the same office and internal ID that cover other dates stay.
        sql += "  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuDate BETWEEN StartYmd AND EndYmd "

        'パラメータコレクションにパラメータを追加
        prmCol.Add("@JimushoID")
        prmCol.Add("@NaibuID")
        prmCol.Add("@GyomuDate")

        '処理件数初期化
        DeleteInfo = 0

        prmCol("@JimushoID").Value = JimushoID
        prmCol("@NaibuID").Value = NaibuID
        prmCol("@GyomuDate").Value = GyomuDate

        'DELETE文実行
        If con Is Nothing Then
            ' DeleteInfo starts at 0 and one count is added to it, so the result is the number of
            ' rows the single DELETE reports, or 0 when nothing matched.
            DeleteInfo += MyBase.ExecDelete(sql, prmCol, DataVersion)
        Else
            DeleteInfo += MyBase.ExecDelete(con, trans, sql, prmCol, DataVersion)
        End If
    End Function
#End Region

End Class
