Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与支給日_社員
''' </summary>
Public Class NkyShainKyuyoShikyubiShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

#Region "プロパティ"
    ''' <summary>
    ''' The returned name matches the NkyShainKyuyoShikyubiData type that
    ''' GetNkyShainKyuyoShikyubiData creates.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyBatchSelectByKanriIdDac.TypeDataSetId, INkyShainDac.TypeDataSetId
        Get
            Return "NkyShainKyuyoShikyubiData"
        End Get
    End Property
#End Region

    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql

        Dim paramColumns As New ParameterCollection
        paramColumns.Add("@JimushoID")
        paramColumns.Add("@NaibuID")

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainKyuyoShikyubiData, paramColumns, "M_NkyShainKyuyoShikyubi"))
        ' kanriId goes between the parentheses unchanged, so it must already be a comma-separated
        ' id list; for example, "3,7" gives " AND KanriID IN (3,7)".
        sql.AppendFormat(" AND KanriID IN ({0})", kanriId)

        ' Sorts by Tsuki and Kai only, because these payday rows have no item columns.
        sql.Append("  ORDER BY Tsuki, Kai ")
        Return sql.ToString

    End Function

    ''' <summary>
    ''' Select処理
    ''' </summary>
    Public Overloads Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional con As SqlConnection = Nothing, _
                               Optional trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo
        ' Matches exactly one KanriID. Besides the date columns, it reads InputFlg, ShikyubiKbn
        ' and Genzeigaku.
        Dim param As New ParameterCollection

        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyubi ")
        sql.Append("      ,ShikyubiKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,InputFlg ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("      ,Genzeigaku ")
        sql.Append("  FROM M_NkyShainKyuyoShikyubi ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (KanriID = @KanriID) ")
        sql.Append("  ORDER BY Tsuki, Kai ")
        Dim SQL文 As String = sql.ToString

        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@KanriID", KanriID)

        'DBアクセス処理
        If con Is Nothing Then
            ' Both SelectInfo overloads in this class load into the same typed dataset factory.
            Return ExecSelect(SQL文, param, AddressOf GetNkyShainKyuyoShikyubiData, DataVersion)
        Else
            Return ExecSelect(con, trans, SQL文, param, AddressOf GetNkyShainKyuyoShikyubiData, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Select処理
    ''' </summary>
    Public Overloads Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, _
                                         Optional con As SqlConnection = Nothing, _
                                         Optional trans As SqlTransaction = Nothing, _
                                         Optional dataVersion As Integer = 0 _
                                         ) As DataSet Implements INkyShainDac.SelectInfo
        Dim param As New ParameterCollection
        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)

        Dim sql As New StringBuilder
        ' GetSelectSQL sees only @JimushoID and @NaibuID; the KanriID parameters are added after
        ' it returns.
        sql.Append(GetSelectSQL(New NkyShainKyuyoShikyubiData, param, "M_NkyShainKyuyoShikyubi"))
        param.Add("@KanriID", kanriID)
        ' For example, "2,9" binds @KanriIDList0 and @KanriIDList1 as the string values "2" and
        ' "9".
        sql.AppendFormat(" AND KanriID IN ({0})", AddKanriIdListParameters(param, kanriID))

        sql.Append("  ORDER BY Tsuki, Kai ")
        Dim SQL文 As String = sql.ToString

        If con Is Nothing Then
            Return ExecSelect(SQL文, param, AddressOf GetNkyShainKyuyoShikyubiData, dataVersion)
        Else
            Return ExecSelect(con, trans, SQL文, param, AddressOf GetNkyShainKyuyoShikyubiData, dataVersion)
        End If

    End Function

    Private Function GetNkyShainKyuyoShikyubiData() As DataSet
        Dim ds As New NkyShainKyuyoShikyubiData()
        ' CaseSensitive makes the dataset's string filters and unique constraints tell upper case
        ' from lower case.
        CType(ds, DataSet).CaseSensitive = True
        Return ds
    End Function

    Private Function AddKanriIdListParameters(ByVal param As ParameterCollection, ByVal kanriID As String) As String
        Dim values As String() = kanriID.Split(","c)
        Dim names(values.Length - 1) As String
        For i As Integer = 0 To values.Length - 1
            names(i) = "@KanriIDList" & i.ToString()
            param.Add(names(i), values(i).Trim())
        Next
        Return String.Join(",", names)
    End Function

    ''' <summary>
    ''' Insert処理
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional con As SqlConnection = Nothing, _
                               Optional trans As SqlTransaction = Nothing, Optional dataVersion As Integer = 0, Optional userID As String = "") As Integer Implements INkyShainDac.InsertInfo

        ' Overwrites the caller's rows in place with userID and the client time before the dataset
        ' goes to ExecInsert. If the table is missing, this throws because Tables returns Nothing.
        For Each dr As DataRow In ds.Tables("M_NkyShainKyuyoShikyubi").Rows
            dr("LastUpdateUserID") = userID
            dr("LastUpdateTime") = DateTime.Now
        Next

        ' When con is supplied, con and trans follow the two table names in the ExecInsert
        ' argument order.
        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyShainKyuyoShikyubi", "M_NkyShainKyuyoShikyubi", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShainKyuyoShikyubi", "M_NkyShainKyuyoShikyubi", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' Delete処理
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional con As SqlConnection = Nothing, _
                                   Optional trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

        ' Removes every payday row of one KanriID within the JimushoID and NaibuID pair.
        Dim param As New ParameterCollection
        Dim sql As String = ""
        Dim intCount As Integer

        sql += "DELETE FROM M_NkyShainKyuyoShikyubi " 'Create用テーブル
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (KanriID = @KanriID)"

        'パラメータ
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@KanriID", KanriID)

        ' intCount starts at 0 and receives one ExecDelete result, so the return value equals that
        ' call's count.
        intCount = 0

        If con Is Nothing Then
            'DBアクセス処理　接続無
            intCount += ExecDelete(sql, param, DataVersion)
        Else
            'DBアクセス処理　接続済み
            intCount += ExecDelete(con, trans, sql, param, DataVersion)
        End If

        Return intCount

    End Function

End Class
