' Reads, inserts and deletes rows of the M_NkyShainJyuminzei table for one employee, identified by
' JimushoID and NaibuID and narrowed by one KanriID or a comma-separated list of them.
' Single-KanriID lookups spell out the column list by hand. List lookups take the base query from
' GetSelectSQL with a typed NkyShainJyuminzeiData and append an IN list built by ToKanriIdList.
' SelectSql builds the same kind of text for batch callers without running it. Each method that
' runs SQL uses the caller's connection and transaction when one is passed, and otherwise the
' DacBase overload without them.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Text

Public Class NkyShainJyuminzeiShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    ''' <summary>
    ''' 社員情報マスタのデータセット取得時に使用するID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyBatchSelectByKanriIdDac.TypeDataSetId, INkyShainDac.TypeDataSetId
        Get
            ' Both interfaces read this one value, which equals the name of the typed DataSet
            ' class that GetShainJyuminzeiDataSet creates.
            Return "NkyShainJyuminzeiData"
        End Get
    End Property

    ''' <summary>
    ''' 住民税を取得するためのSQL文を作成する関数
    ''' </summary>
    Public Function SelectSql(kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        ' The two key parameters are declared without values and handed to GetSelectSQL with the
        ' typed DataSet and table name; nothing in this method executes the SQL.
        Dim prms = New ParameterCollection
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")

        Dim strSQL = New StringBuilder
        strSQL.Append(GetSelectSQL(New NkyShainJyuminzeiData, prms, "M_NkyShainJyuminzei"))
        ' The clause begins with AND, so it relies on the GetSelectSQL text ending in a WHERE
        ' condition; ToKanriIdList keeps only integers, so "4, 9" becomes IN (4,9).
        strSQL.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))

        Return strSQL.ToString
    End Function

#Region " 参照 "
    ''' <summary>
    ''' 情報参照(主キーによる検索）
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String _
                               , ByVal NaibuID As Integer _
                               , ByVal KanriID As Integer _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               ) As DataSet Implements INkyShainDac.SelectInfo

        Dim prms As New ParameterCollection
        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append("SELECT JimushoID ")
        strSQL.Append("      ,NaibuID ")
        strSQL.Append("      ,KanriID ")
        strSQL.Append("      ,StartYmd ")
        strSQL.Append("      ,EndYmd ")
        strSQL.Append("      ,ShichosonCode ")
        strSQL.Append("      ,JyuminzeiKojinCode ")
        strSQL.Append("      ,JyuminzeiChoshuKbn ")
        strSQL.Append("      ,ShichosonCodeChangeKbn ")
        strSQL.Append("      ,ShichosonCodeAfter6 ")
        strSQL.Append("      ,JyuminzeiKojinCodeAfter6 ")
        strSQL.Append("      ,JyuminzeiChoshuKbnAfter6 ")
        strSQL.Append("      ,Jyuminzei1 ")
        strSQL.Append("      ,Jyuminzei2 ")
        strSQL.Append("      ,Jyuminzei2Kbn ")
        strSQL.Append("      ,Jyuminzei3 ")
        strSQL.Append("      ,Jyuminzei3Kbn ")
        strSQL.Append("      ,Jyuminzei4 ")
        strSQL.Append("      ,Jyuminzei4Kbn ")
        strSQL.Append("      ,Jyuminzei5 ")
        strSQL.Append("      ,Jyuminzei5Kbn ")
        strSQL.Append("      ,Jyuminzei6 ")
        strSQL.Append("      ,Jyuminzei7 ")
        strSQL.Append("      ,Jyuminzei8 ")
        strSQL.Append("      ,Jyuminzei8Kbn ")
        strSQL.Append("      ,Jyuminzei9 ")
        strSQL.Append("      ,Jyuminzei9Kbn ")
        strSQL.Append("      ,Jyuminzei10 ")
        strSQL.Append("      ,Jyuminzei10Kbn ")
        strSQL.Append("      ,Jyuminzei11 ")
        strSQL.Append("      ,Jyuminzei11Kbn ")
        strSQL.Append("      ,Jyuminzei12 ")
        strSQL.Append("      ,Jyuminzei12Kbn ")
        strSQL.Append("      ,Jyuminzei13 ")
        strSQL.Append("      ,Jyuminzei13Kbn ")
        strSQL.Append("      ,RowVersion ")
        strSQL.Append("      ,LastUpdateUserID ")
        strSQL.Append("      ,LastUpdateTime ")
        strSQL.Append("  FROM M_NkyShainJyuminzei ")
        strSQL.Append("  WHERE JimushoID = @JimushoID ")
        strSQL.Append("     AND NaibuID = @NaibuID ")
        strSQL.Append("     AND KanriID = @KanriID ")

        ' Parameters are declared first and valued through Items afterward; each name has to match
        ' its placeholder in the SQL text exactly.
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@KanriID")

        prms.Items("@JimushoID").Value = JimushoID
        prms.Items("@NaibuID").Value = NaibuID
        prms.Items("@KanriID").Value = KanriID

        ' With no connection the overload that opens its own is used; otherwise the caller's
        ' connection and transaction are passed along, and trans may still be Nothing.
        If con Is Nothing Then
            Return ExecSelect(strSQL.ToString, prms, AddressOf GetShainJyuminzeiDataSet, DataVersion)
        End If
        Return ExecSelect(con, trans, strSQL.ToString, prms, AddressOf GetShainJyuminzeiDataSet, DataVersion)

    End Function

    ''' <summary>
    ''' 情報参照(主キーによる検索）
    ''' </summary>
    Public Function SelectInfo(ByVal jimushoID As String _
                               , ByVal naibuID As Integer _
                               , ByVal kanriID As String _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0 _
                               ) As DataSet _
    Implements INkyShainDac.SelectInfo
        ' Here kanriID is a comma-separated list such as "3,7", which is why this overload
        ' compares with IN instead of the equality used by the Integer overload.
        Dim prms As New ParameterCollection
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)

        Dim strSQL As New StringBuilder
        ' GetSelectSQL receives prms with the two key parameters already valued, and the KanriID
        ' filter is appended after it as literal text.
        strSQL.Append(GetSelectSQL(New NkyShainJyuminzeiData, prms, "M_NkyShainJyuminzei"))

        prms.Add("@KanriID", kanriID)
        ' For " 5,abc,12" the list becomes "5,12"; for "abc" alone it becomes empty and the next
        ' line takes over.
        Dim kanriIdList As String = ToKanriIdList(kanriID)
        ' With no valid ID, IN (NULL) matches no rows.
        If kanriIdList = "" Then kanriIdList = "NULL"
        strSQL.AppendFormat(" AND KanriID IN ({0})", kanriIdList)

        If con Is Nothing Then
            Return ExecSelect(strSQL.ToString(), prms, AddressOf GetShainJyuminzeiDataSet, dataVersion)
        End If
        Return ExecSelect(con, trans, strSQL.ToString(), prms, AddressOf GetShainJyuminzeiDataSet, dataVersion)
    End Function

    ''' <summary>
    ''' 社員情報マスタのデータセットを取得する
    ''' </summary>
    Private Function GetShainJyuminzeiDataSet() As DataSet
        ' Handed to ExecSelect by AddressOf rather than called here; CaseSensitive = True makes
        ' string comparisons within its tables, such as Select filters and unique constraints,
        ' distinguish letter case.
        Dim ds As New NkyShainJyuminzeiData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' カンマ区切りの管理IDを数値のみのリストにする
    ''' </summary>
    Private Shared Function ToKanriIdList(ByVal kanriId As String) As String
        ' Nothing and "" both yield "", the latter because Split returns one empty part that fails
        ' TryParse. Each trimmed part is parsed, and the parsed integer rather than the original
        ' text is joined. So " 3, x,007, 99999999999" gives "3,7": x is not a number, 007 prints
        ' as 7, and the last value overflows Integer and is dropped.
        If kanriId Is Nothing Then Return ""
        Dim ids As New List(Of String)
        For Each part As String In kanriId.Split(","c)
            Dim id As Integer
            If Integer.TryParse(part.Trim, id) Then ids.Add(id.ToString)
        Next
        Return String.Join(",", ids)
    End Function
#End Region

#Region " 更新 "
    ''' <summary>
    ''' 情報更新(追加)
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet _
                               , Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0 _
                               , Optional ByVal userId As String = "" _
                               ) As Integer Implements INkyShainDac.InsertInfo
        ' The audit columns are written into the caller's own DataSet before insert, so the caller
        ' sees them afterward; the time comes from the application's local clock. If the DataSet
        ' has no M_NkyShainJyuminzei table, Tables returns Nothing and the loop throws.
        For Each dr As DataRow In ds.Tables("M_NkyShainJyuminzei").Rows
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyShainJyuminzei", "M_NkyShainJyuminzei", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShainJyuminzei", "M_NkyShainJyuminzei", con, trans, dataVersion)
        End If

    End Function
#End Region

#Region " 削除 "
    ''' <summary>
    ''' 情報更新(削除）
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String _
                               , ByVal NaibuID As Integer _
                               , ByVal KanriID As Integer _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               ) As Integer Implements INkyShainDac.DeleteInfo
        ' ret starts at 0 and receives the count from a single ExecDelete call; only rows matching
        ' all three keys are removed.
        Dim Params As New ParameterCollection
        Dim strSQL As String
        Dim ret As Integer

        strSQL = ""
        strSQL &= "DELETE FROM M_NkyShainJyuminzei "
        strSQL &= "  WHERE JimushoID = @JimushoID "
        strSQL &= "  AND NaibuID = @NaibuID "
        strSQL &= "  AND KanriID = @KanriID "

        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@KanriID")

        ret = 0
        Params.Items("@JimushoID").Value = JimushoID
        Params.Items("@NaibuID").Value = NaibuID
        Params.Items("@KanriID").Value = KanriID

        If (con Is Nothing) Then
            ret += ExecDelete(strSQL, Params, DataVersion)
        Else
            ret += ExecDelete(con, trans, strSQL, Params, DataVersion)
        End If

        Return ret
    End Function

#End Region
End Class
