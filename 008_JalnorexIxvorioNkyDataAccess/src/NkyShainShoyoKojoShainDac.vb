' Works on M_NkyShainShoyoKojo for single employees, adding KanriID to the JimushoID and NaibuID
' key. SelectInfo with an integer KanriID fills a plain DataSet that holds one table of that name.
' The overload taking a comma-separated KanriID string and a kai fills the typed
' NkyShainShoyoKojoData and matches several employees in one query. InsertInfo stamps audit
' columns on the caller's rows and then hands the whole table to the DacBase bulk insert, while
' DeleteInfo removes one employee's rows. When con is Nothing, calls run on a helper-managed
' connection; otherwise they run inside the caller's transaction.
Imports jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersion("11.0.0")>
Public Class NkyShainShoyoKojoShainDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyShainDac

    ''' <summary>
    ''' Uses the same columns and order as the office-wide select, narrowed to one KanriID. Results
    ''' go into the untyped dataset from GetNkyShainShoyoKojo, not the typed one.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
                                 Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                 Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                 Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo
        Dim param As New ParameterCollection
        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,KoumokuKbn ")
        sb.Append("      ,KoumokuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,Kojo ")
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyShainShoyoKojo ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("     AND KanriID = @KanriID ")
        sb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim sql As String = sb.ToString
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@KanriID", KanriID)
        If con Is Nothing Then
            Return ExecSelect(sql, param, AddressOf GetNkyShainShoyoKojo, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, param, AddressOf GetNkyShainShoyoKojo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 未使用
    ''' </summary>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, _
                                 Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                 Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                 Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo
        Return Nothing
    End Function

    ''' <summary>
    ''' This overload is not part of INkyShainDac, so callers must reference this class directly to
    ''' use it.
    ''' </summary>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, ByVal kai As Integer, _
                                 Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                 Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                 Optional ByVal dataVersion As Integer = 0) As DataSet
        Dim param As New ParameterCollection
        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)
        param.Add("@Kai", kai)

        Dim sb As New StringBuilder
        ' JimushoID, NaibuID and Kai go into param before GetSelectSQL is called, and the KanriID
        ' filter is appended after its output. That output must therefore end in a condition that
        ' an AND can extend.
        sb.Append(GetSelectSQL(New NkyShainShoyoKojoData, param, "M_NkyShainShoyoKojo"))

        param.Add("@KanriID", kanriID)
        ' Each ID becomes its own bound parameter, with spaces and single quotes trimmed. For
        ' example, "12, '34'" gives @KanriIDList0 = 12 and @KanriIDList1 = 34 and the clause AND
        ' KanriID IN (@KanriIDList0,@KanriIDList1). Nothing is treated as an empty string, which
        ' still yields one parameter holding an empty value.
        Dim kanriIDs As String() = If(kanriID, "").Split(","c)
        Dim kanriParamNames As New List(Of String)
        For idx As Integer = 0 To kanriIDs.Length - 1
            Dim paramName As String = "@KanriIDList" & idx.ToString()
            param.Add(paramName, kanriIDs(idx).Trim().Trim("'"c))
            kanriParamNames.Add(paramName)
        Next
        sb.AppendFormat(" AND KanriID IN ({0})", String.Join(",", kanriParamNames))
        Dim sql As String = sb.ToString
        If con Is Nothing Then
            Return ExecSelect(sql, param, AddressOf GetStrongTypeDataSet, dataVersion)
        Else
            Return ExecSelect(con, trans, sql, param, AddressOf GetStrongTypeDataSet, dataVersion)
        End If
    End Function


    ''' <summary>
    ''' 共通情報挿入メソッド
    ''' </summary>
    ''' <param name="ds">dataset</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>移行件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyShainDac.InsertInfo

        ' Writes LastUpdateUserID and LastUpdateTime into the caller's own rows, so the dataset
        ' stays changed after the call. The time comes from this machine's clock, not the database
        ' server's.
        For Each dr As DataRow In ds.Tables("M_NkyShainShoyoKojo").Rows
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now()
        Next

        If con Is Nothing Then
            ' The table name serves both as the DataSet table and as the target table, and
            ' ExecInsert's return value is passed straight through as the count.
            Return ExecInsert(ds, "M_NkyShainShoyoKojo", "M_NkyShainShoyoKojo", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShainShoyoKojo", "M_NkyShainShoyoKojo", con, trans, dataVersion)
        End If

    End Function

    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
                               ByVal KanriID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
                                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
                                Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo
        Dim param As New ParameterCollection
        Dim sql As String = ""
        sql &= "DELETE FROM M_NkyShainShoyoKojo "
        ' Scoped to one employee, so other employees of the same office and client keep their
        ' rows.
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID = @KanriID "
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@KanriID", KanriID)

        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If
    End Function

    Private Function GetNkyShainShoyoKojo() As DataSet
        Dim ds As New DataSet
        ' Only an empty named table is created, with no columns or keys defined here, unlike the
        ' typed dataset from GetStrongTypeDataSet.
        ds.Tables.Add("M_NkyShainShoyoKojo")
        Return ds
    End Function

    Private Function GetStrongTypeDataSet() As DataSet
        Return New NkyShainShoyoKojoData
    End Function

#Region "INkyShainDac 実装"
    ''' <summary> データセットID </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyShainDac.TypeDataSetId
        Get
            ' Returns the same ID string that NkyShainShoyoKojoDac uses for this table's dataset.
            Return "NkyShainShoyoKojoData"
        End Get
    End Property

#End Region
End Class
