' Reads, deletes and inserts M_NkyShikyuKbn rows for one JimushoID and NaibuID pair, treating each
' row as a period bounded by StartYmd and EndYmd. SelectInfo and DeleteInfo add the condition that
' the business date GyomuDate lies within that period, so they touch only the rows in force on
' that date. SelectInfo gets its empty NkyShikyuKbnData from GetShikyuKbnHistory. InsertInfo
' builds one parameterised INSERT and runs it once for each row of the caller's dataset, adding up
' the results. Every method goes through the DacBase helpers and uses the connection overload only
' when con is passed.
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data


''' <summary>
''' 年金支給区分マスタ 履歴用データアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShikyuKbnHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' データセット定義ID取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセットの環状ID</returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Same dataset id as NkyShikyuKbnDac, since both read the same table into
            ' NkyShikyuKbnData.
            Return "NkyShikyuKbnData"
        End Get
    End Property

    ''' <summary>
    ''' 情報選択処理（履歴あり）
    ''' </summary>
    ''' <param name="JimushoID">選択する事務所ID</param>
    ''' <param name="NaibuID">選択する内部識別ID</param>
    ''' <param name="GyomuDate">対象データを選択する日（ある時点のデータのみ選択するか否か）</param>
    ''' <returns>選択したデータ</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal GyomuDate As String, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim Param As New ParameterCollection
        'SQL生成
        Dim Sql As New StringBuilder
        Sql.Append("SELECT JimushoID ")
        Sql.Append("      ,NaibuID ")
        Sql.Append("      ,ShikyuKbnID ")
        Sql.Append("      ,StartYmd ")
        Sql.Append("      ,EndYmd ")
        Sql.Append("      ,ShikyuKbnName ")
        Sql.Append("      ,RowVersion ")
        Sql.Append("      ,LastUpdateUserID ")
        Sql.Append("      ,LastUpdateTime ")
        Sql.Append("  FROM M_NkyShikyuKbn ")
        ' BETWEEN includes both ends, so a row whose StartYmd or EndYmd equals GyomuDate is still
        ' selected; if periods of one key overlap, every covering row is returned.
        Sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
        Dim sqlSelect As String = Sql.ToString
        'パラメータセット
        Param.Add("@JimushoID", JimushoID)
        Param.Add("@NaibuID", NaibuID)
        Param.Add("@GyomuDate", GyomuDate)
        If IsNothing(con) Then
            '履歴検索のSELECTを実行 
            Return ExecSelect(sqlSelect, Param, AddressOf GetShikyuKbnHistory, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlSelect, Param, AddressOf GetShikyuKbnHistory, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' ExecSelect receives this method by address; each call returns a new, empty, case-sensitive
    ''' NkyShikyuKbnData.
    ''' </summary>
    Private Function GetShikyuKbnHistory() As DataSet
        'データセット実体生成
        Dim ds As New NkyShikyuKbnData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Deletes only the period rows of the key that contain GyomuDate and leaves earlier and later
    ''' periods of the same JimushoID and NaibuID in place; Delcount is just the single ExecDelete
    ''' result.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal GyomuDate As String, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        Dim Param As New ParameterCollection
        'SQL生成
        Dim Sql As String = ""
        Sql &= "DELETE FROM M_NkyShikyuKbn "
        Sql &= "  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuDate BETWEEN StartYmd AND EndYmd "
        'パラメータセット
        Param.Add("@JimushoID")
        Param.Add("@NaibuID")
        Param.Add("@GyomuDate")
        Dim Delcount As Integer = 0
        Param("@JimushoID").Value = JimushoID
        Param("@NaibuID").Value = NaibuID
        Param("@GyomuDate").Value = GyomuDate
        If IsNothing(con) Then
            '排他確認済の更新処理
            Delcount += ExecDelete(Sql, Param, DataVersion)
        Else
            '排他確認済の更新処理
            Delcount += ExecDelete(con, trans, Sql, Param, DataVersion)
        End If
        Return Delcount

    End Function

    ''' <summary>
    ''' 新たな履歴を作成します
    ''' </summary>
    ''' <param name="ds">新たな履歴情報が格納されたデータセット</param>
    ''' <returns>更新件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0, _
                                Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo


        'SQL生成
        Dim Param As New ParameterCollection
        ' The statement text and parameter set are built once and reused for every row; only the
        ' parameter values change inside the loop.
        Dim Sql As New StringBuilder
        Sql.Append("INSERT INTO M_NkyShikyuKbn ")
        Sql.Append("           (JimushoID ")
        Sql.Append("           ,NaibuID ")
        Sql.Append("           ,ShikyuKbnID ")
        Sql.Append("           ,StartYmd ")
        Sql.Append("           ,EndYmd ")
        Sql.Append("           ,ShikyuKbnName ")
        Sql.Append("           ,LastUpdateUserID ")
        ' LastUpdateTime is filled by the database's GETDATE() rather than a parameter, and
        ' RowVersion, though SelectInfo reads it, is not in the column list, so no value for it is
        ' sent.
        Sql.Append("           ,LastUpdateTime) ")
        Sql.Append("     VALUES ")
        Sql.Append("           (@JimushoID ")
        Sql.Append("           ,@NaibuID ")
        Sql.Append("           ,@ShikyuKbnID ")
        Sql.Append("           ,@StartYmd ")
        Sql.Append("           ,@EndYmd ")
        Sql.Append("           ,@ShikyuKbnName ")
        Sql.Append("           ,@LastUpdateUserID ")
        Sql.Append("           ,GETDATE()) ")

        Dim sqlInsert As String = Sql.ToString

        'パラメータセット
        Param.Add("@JimushoID")
        Param.Add("@NaibuID")
        Param.Add("@ShikyuKbnID")
        Param.Add("@StartYmd")
        Param.Add("@EndYmd")
        Param.Add("@ShikyuKbnName")
        Param.Add("@LastUpdateUserID")

        Dim InsertCount As Integer = 0

        '新たな履歴を追加
        For Each dr As DataRow In ds.Tables("M_NkyShikyuKbn").Rows
            ' One INSERT runs for each row of M_NkyShikyuKbn in the passed dataset, with values
            ' taken from the row unchanged; an empty table inserts nothing and returns 0.
            Param("@JimushoID").Value = dr.Item("JimushoID")
            Param("@NaibuID").Value = dr.Item("NaibuID")
            Param("@ShikyuKbnID").Value = dr.Item("ShikyuKbnID")
            Param("@StartYmd").Value = dr.Item("StartYmd")
            Param("@EndYmd").Value = dr.Item("EndYmd")
            Param("@ShikyuKbnName").Value = dr.Item("ShikyuKbnName")
            ' LastUpdateUserID comes from the UserID argument; when it is empty, the value
            ' the row holds in that column is what gets stored.
            If UserID <> "" Then
                Param("@LastUpdateUserID").Value = UserID
            Else
                ' VB string comparison treats Nothing as equal to an empty string, so a UserID of
                ' Nothing also falls through to this branch.
                Param("@LastUpdateUserID").Value = dr.Item("LastUpdateUserID")
            End If

            ' Each call's Integer result is added to InsertCount, so a three-row table whose
            ' inserts each return 1 gives 3.
            If IsNothing(con) Then
                InsertCount += ExecInsert(sqlInsert, Param, DataVersion)
            Else
                InsertCount += ExecInsert(con, trans, sqlInsert, Param, DataVersion)
            End If
        Next

        Return InsertCount

    End Function
End Class
