' Handles M_NkyShainKyuyoKojo rows for one JimushoID, NaibuID and KanriID, or for a
' comma-separated list of KanriID values, for both INkyShainDac and INkyBatchSelectByKanriIdDac.
' Fixed SQL serves the single-KanriID select and delete. The list-based paths build a base query
' with GetSelectSQL and append a KanriID IN condition. That condition is either bound as
' parameters by AddKanriIdParameters for the SelectInfo overloads, or written as integer literals
' by FormatKanriIdList for SelectSql, whose text is returned rather than run. InsertInfo stamps
' the caller's rows and hands the whole table to the DataSet-based ExecInsert.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShainKyuyoKojoShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

#Region "   TypeDataSetId"

    ''' <summary>
    ''' One property serves both interfaces; the name matches the typed DataSet that
    ''' GetNkyShainKyuyoKojo2 builds for the list-based SelectInfo overloads.
    ''' </summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            Return "NkyShainKyuyoKojoData"
        End Get
    End Property

#End Region

#Region " 一括取得用 "

    ''' <summary>一括取得用</summary>
    ''' <param name="kanriId">管理ID。カンマ区切り</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql

        ' パラメータコレクション
        Dim prms As New ParameterCollection

        ' パラメータ追加
        prms.Add("@JimushoID") ' 事務所ID
        prms.Add("@NaibuID") ' 内部ID
        prms.Add("@Tsuki")

        ' Selectする列別にSQL文を作成する
        Dim sb As New StringBuilder()

        ' Only the parameter names matter here: the collection is passed to GetSelectSQL and then
        ' dropped unexecuted, so whoever runs the returned text must bind any of these names it
        ' refers to.
        sb.Append(GetSelectSQL(New NkyShainKyuyoKojoData(), prms, "M_NkyShainKyuyoKojo"))
        ' The appended condition begins with AND, so it depends on the GetSelectSQL text ending in
        ' a WHERE clause. The list goes in as literals: "5, 7" becomes AND KanriID IN (5,7).
        sb.AppendFormat(" AND KanriID IN ({0})", FormatKanriIdList(kanriId))
        sb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Re-renders each comma-separated item as a culture-invariant integer, so the list written
    ''' into SQL holds nothing but integer literals. Items are trimmed first, so " 3, 12 " gives
    ''' "3,12". An empty string, a blank item as in "3,,4", a non-numeric item or one beyond Int32
    ''' range makes Integer.Parse throw, and no list is returned.
    ''' </summary>
    Private Shared Function FormatKanriIdList(ByVal kanriId As String) As String
        Dim items As String() = kanriId.Split(","c)
        For i As Integer = 0 To items.Length - 1
            items(i) = Integer.Parse(items(i).Trim(), System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Next
        Return String.Join(",", items)
    End Function

    Private Shared Function AddKanriIdParameters(ByVal prms As ParameterCollection, ByVal kanriId As String) As String
        Dim items As String() = kanriId.Split(","c)
        Dim names(items.Length - 1) As String
        For i As Integer = 0 To items.Length - 1
            names(i) = "@KanriIDList" & i.ToString(System.Globalization.CultureInfo.InvariantCulture)
            prms.Add(names(i), Integer.Parse(items(i).Trim(), System.Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(",", names)
    End Function

#End Region

#Region " 一意キーでの検索処理 "

    ''' <summary>一意キーでの検索処理</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal KanriID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As System.Data.DataSet _
            Implements INkyShainDac.SelectInfo

        ' パラメータコレクション
        Dim prms As New ParameterCollection
        Dim sql As String

        Dim sb As New StringBuilder()

        ' SQL文の生成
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
        sb.Append("  FROM M_NkyShainKyuyoKojo ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        ' KanriID narrows the read to a single value, the same three-column key that DeleteInfo
        ' removes.
        sb.Append("     AND KanriID = @KanriID ")
        sb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        sql = sb.ToString()

        ' パラメータを設定する
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@KanriID", KanriID)

        ' SELECTを行う
        If con Is Nothing Then

            ' This overload gives ExecSelect an untyped DataSet from GetNkyShainKyuyoKojo, while
            ' the string-KanriID overloads use the typed NkyShainKyuyoKojoData from
            ' GetNkyShainKyuyoKojo2.
            Return ExecSelect(sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo), DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo), DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Builds an untyped DataSet holding one empty table named like the database table, the same
    ''' name InsertInfo looks up.
    ''' </summary>
    Private Function GetNkyShainKyuyoKojo() As DataSet
        ' データセットの取得
        Dim ds As DataSet = New DataSet()
        ' データテーブル追加
        ds.Tables.Add("M_NkyShainKyuyoKojo")
        Return ds
    End Function


    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As System.Data.DataSet Implements INkyShainDac.SelectInfo
        ' パラメータコレクション
        Dim prms As New ParameterCollection

        ' パラメータを設定する
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)


        Dim sb As New StringBuilder()

        ' When passed to GetSelectSQL the collection holds only @JimushoID and @NaibuID; the
        ' KanriID parameters are added afterwards and reach the SQL only through the appended IN
        ' list.
        sb.Append(GetSelectSQL(New NkyShainKyuyoKojoData(), prms, "M_NkyShainKyuyoKojo"))

        prms.Add("@KanriID", kanriID)
        sb.AppendFormat(" AND KanriID IN ({0})", AddKanriIdParameters(prms, kanriID))
        sb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim sql As String = sb.ToString()


        ' SELECTを行う
        If con Is Nothing Then
            Return MyBase.ExecSelect(sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo2), dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo2), dataVersion)
        End If


    End Function

    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, _
        ByVal tsuki As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As System.Data.DataSet


        ' パラメータコレクション
        Dim prms As New ParameterCollection

        ' パラメータを設定する
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)
        prms.Add("@Tsuki", tsuki)

        Dim sb As New StringBuilder()

        sb.Append(GetSelectSQL(New NkyShainKyuyoKojoData(), _
                prms, "M_NkyShainKyuyoKojo"))

        sb.AppendFormat(" AND KanriID IN ({0})", AddKanriIdParameters(prms, kanriID))
        sb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim sql As String = sb.ToString()


        ' SELECTを行う
        If con Is Nothing Then
            Return MyBase.ExecSelect(sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo2), dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo2), dataVersion)
        End If

    End Function


    ''' <summary>
    ''' Factory for the string-KanriID overloads: a fresh typed NkyShainKyuyoKojoData per call, with
    ''' case-sensitive string comparisons.
    ''' </summary>
    Private Function GetNkyShainKyuyoKojo2() As DataSet
        Dim dt As New NkyShainKyuyoKojoData()
        dt.CaseSensitive = True
        Return dt
    End Function

#End Region

#Region " 挿入処理 "


    ''' <summary> 
    ''' 挿入処理 
    ''' </summary>
    ''' <param name="ds">データセット。</param>
    ''' <param name="con">コネクション。</param>
    ''' <param name="trans">トランザクション。</param>
    ''' <param name="dataVersion">データのバージョン。</param>
    ''' <param name="userId">ユーザーID。</param>
    ''' <returns>処理件数を返す</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo( _
        ByVal ds As System.Data.DataSet, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal dataVersion As Integer = 0, _
        Optional ByVal userId As String = "" _
        ) As Integer Implements INkyShainDac.InsertInfo



        Dim row As DataRow

        ' Every row is stamped with userId and the application clock's DateTime.Now, overwriting
        ' what was there. This alters the rows in the caller's DataSet before anything is written.
        For Each row In ds.Tables("M_NkyShainKyuyoKojo").Rows

            row("LastUpdateUserID") = userId
            row("LastUpdateTime") = DateTime.Now

        Next

        If con Is Nothing Then
            ' The whole M_NkyShainKyuyoKojo table of ds goes to the DataSet-based ExecInsert,
            ' targeting the database table of the same name, and its count is returned.
            Return MyBase.ExecInsert(ds, "M_NkyShainKyuyoKojo", "M_NkyShainKyuyoKojo", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainKyuyoKojo", "M_NkyShainKyuyoKojo", con, trans, dataVersion)

        End If

    End Function


#End Region

#Region " 一意キー削除処理 "

    ''' <summary>一意キー削除処理</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal KanriID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
            ) As Integer Implements INkyShainDac.DeleteInfo

        ' パラメータコレクション
        Dim prms As New ParameterCollection

        Dim sql As String = ""
        sql &= "DELETE FROM M_NkyShainKyuyoKojo "
        ' Removes only the rows for this one KanriID under the pair; rows with other KanriID
        ' values for the same pair stay.
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID = @KanriID "

        ' パラメータを設定する
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@KanriID", KanriID)

        ' DELETEを行う
        If con Is Nothing Then
            Return ExecDelete(sql, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, prms, DataVersion)
        End If

    End Function

#End Region


End Class
