' Serves M_NkyShainShoyoShikyubi rows narrowed by KanriID, for the INkyShainDac and
' INkyBatchSelectByKanriIdDac contracts. SelectSql only builds query text for another caller to
' run, inlining KanriID values as parsed integers. The Kai-filtered SelectInfo overload and
' SelectInfoMultiKanriID run their queries and bind each KanriID as its own numbered parameter.
' These three start from GetSelectSQL with the NkyShainShoyoShikyubiData dataset and append an AND
' clause, so they rely on that SQL ending in a condition. InsertInfo stamps the caller's rows and
' passes the whole table to the DacBase dataset insert, and DeleteInfo removes one KanriID's rows
' of a pair.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

<ClassVersionAttribute("11.0.0")> _
Public Class NkyShainShoyoShikyubiShainDac
    Inherits DacBase
    Implements INkyShainDac, INkyBatchSelectByKanriIdDac

#Region "INkyShainDac プロパティ"
    ''' <summary>
    ''' TypeDataSetIdを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            ' One id answers both interfaces; it is the same id that NkyShainShoyoShikyubiDac
            ' returns.
            Return "NkyShainShoyoShikyubiData"
        End Get
    End Property
#End Region

    ''' <summary>
    ''' 一括複写SQLを出力する
    ''' </summary>
    ''' <param name="kanriId">管理ID</param>
    ''' <returns>SQL</returns>
    ''' <remarks></remarks>
    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        ' The collection holds names only and is not returned, so any markers GetSelectSQL writes
        ' for @JimushoID and @NaibuID must be bound by whoever runs the returned text.
        Dim prmCollection As New ParameterCollection
        prmCollection.Add("@JimushoID")
        prmCollection.Add("@NaibuID")

        Dim sql As New StringBuilder
        sql.Append(Me.GetSelectSQL(New NkyShainShoyoShikyubiData, prmCollection, "M_NkyShainShoyoShikyubi"))
        Dim kanriIdValues As New List(Of String)
        If kanriId IsNot Nothing Then
            ' kanriId is a comma list: blank entries are skipped, and every other entry is parsed
            ' as an Integer and written back as digits, e.g. " 3, 012 ,," gives "3,12". A
            ' non-numeric entry throws FormatException and an out-of-range one throws
            ' OverflowException, so no SQL is returned.
            For Each id As String In kanriId.Split(","c)
                If id.Trim() <> "" Then
                    kanriIdValues.Add(Integer.Parse(id.Trim()).ToString())
                End If
            Next
        End If
        ' With no usable ids, such as Nothing or ",,", the clause becomes AND 1 = 0 and the query
        ' returns no rows, since SQL Server rejects an empty IN list.
        If kanriIdValues.Count > 0 Then
            sql.AppendFormat(" AND KanriID IN ({0})", String.Join(",", kanriIdValues))
        Else
            sql.Append(" AND 1 = 0")
        End If
        sql.Append("  ORDER BY Tsuki, Kai ")

        SelectSql = sql.ToString
    End Function

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo
        'パラメータクラス生成
        Dim prmCollection As New DacBase.ParameterCollection

        'SQL生成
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
        sql.Append("      ,InputFlg ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("      ,Genzeigaku ")
        sql.Append("  FROM M_NkyShainShoyoShikyubi ")
        ' Matches one Integer KanriID within the pair, with the same columns and sort order as
        ' NkyShainShoyoShikyubiDac.SelectInfo.
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (KanriID = @KanriID) ")
        sql.Append("  ORDER BY Tsuki, Kai ")
        Dim dataSql As String = sql.ToString()

        ' パラメータ-追加
        prmCollection.Add("@JimushoID", jimushoID)
        prmCollection.Add("@NaibuID", NaibuID)
        prmCollection.Add("@KanriID", KanriID)

        'SQL実行
        If con Is Nothing Then
            Return ExecSelect(dataSql, prmCollection, New GetDataSet(AddressOf GetNkyShainShoyoShikyubiData), DataVersion)
        Else
            Return ExecSelect(con, trans, dataSql, prmCollection, New GetDataSet(AddressOf GetNkyShainShoyoShikyubiData), DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

    End Function

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="kai"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, ByVal kai As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet
        'パラメータクラス生成
        Dim prmCollection As New ParameterCollection
        prmCollection.Add("@JimushoID", jimushoID)
        prmCollection.Add("@NaibuID", naibuID)
        prmCollection.Add("@Kai", kai)

        'SQL生成
        Dim sql As New StringBuilder
        ' Only @JimushoID, @NaibuID and @Kai are in the collection when GetSelectSQL receives it;
        ' the KanriID parameters are added afterwards and reach the SQL only through the IN clause
        ' appended below.
        sql.Append(Me.GetSelectSQL(New NkyShainShoyoShikyubiData, prmCollection, "M_NkyShainShoyoShikyubi"))
        prmCollection.Add("@KanriID", kanriID)

        '管理IDをパラメータ化する
        Dim kanriIdParams As New List(Of String)
        If kanriID IsNot Nothing Then
            For Each id As String In kanriID.Split(","c)
                If id.Trim() <> "" Then
                    ' Each non-blank id takes a name numbered by the list's current count, e.g.
                    ' "5, ,8" gives @KanriID0 = "5", @KanriID1 = "8" and AND KanriID IN
                    ' (@KanriID0,@KanriID1). Unlike in SelectSql, the values stay trimmed strings
                    ' and are not parsed.
                    Dim prmName As String = "@KanriID" & kanriIdParams.Count.ToString()
                    prmCollection.Add(prmName, id.Trim())
                    kanriIdParams.Add(prmName)
                End If
            Next
        End If
        If kanriIdParams.Count > 0 Then
            sql.AppendFormat(" AND KanriID IN ({0})", String.Join(",", kanriIdParams))
        Else
            ' With no ids the clause becomes AND 1 = 0, giving an empty result rather than an
            ' invalid empty IN list.
            sql.Append(" AND 1 = 0")
        End If


        ' No ORDER BY is appended, so the row order is left to the database.
        Dim dataSql As String = sql.ToString()

        'SQL実行

        If con Is Nothing Then

            ' GetStrongTypeDataSet, unlike GetNkyShainShoyoShikyubiData, leaves CaseSensitive at
            ' its default of False.
            Return MyBase.ExecSelect(dataSql, prmCollection, New GetDataSet(AddressOf GetStrongTypeDataSet), dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, dataSql, prmCollection, New GetDataSet(AddressOf GetStrongTypeDataSet), dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="kanriID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfoMultiKanriID(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet
        'パラメータクラス生成
        Dim prmCollection As New ParameterCollection
        prmCollection.Add("@JimushoID", jimushoID)
        prmCollection.Add("@NaibuID", naibuID)

        'SQL生成
        Dim sql As New StringBuilder
        ' This follows the same steps as the Kai overload without @Kai: only the pair goes through
        ' GetSelectSQL, and the ids are bound as @KanriID0, @KanriID1 and so on.
        sql.Append(Me.GetSelectSQL(New NkyShainShoyoShikyubiData, prmCollection, "M_NkyShainShoyoShikyubi"))
        prmCollection.Add("@KanriID", kanriID)

        '管理IDをパラメータ化する
        Dim kanriIdParams As New List(Of String)
        If kanriID IsNot Nothing Then
            For Each id As String In kanriID.Split(","c)
                If id.Trim() <> "" Then
                    Dim prmName As String = "@KanriID" & kanriIdParams.Count.ToString()
                    prmCollection.Add(prmName, id.Trim())
                    kanriIdParams.Add(prmName)
                End If
            Next
        End If
        If kanriIdParams.Count > 0 Then
            sql.AppendFormat(" AND KanriID IN ({0})", String.Join(",", kanriIdParams))
        Else
            sql.Append(" AND 1 = 0")
        End If

        Dim dataSql As String = sql.ToString()
        'SQL実行

        If con Is Nothing Then

            Return MyBase.ExecSelect(dataSql, prmCollection, New GetDataSet(AddressOf GetStrongTypeDataSet), dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, dataSql, prmCollection, New GetDataSet(AddressOf GetStrongTypeDataSet), dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 入力された賞与支給日を保存する
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyShainDac.InsertInfo
        '更新日時、更新者を設定
        For Each insRow As DataRow In ds.Tables("M_NkyShainShoyoShikyubi").Rows
            ' The caller's rows are changed in place and keep these values after the call;
            ' LastUpdateTime is the client's Now, not the server's GETDATE().
            insRow.Item("LastUpdateUserID") = userID
            insRow.Item("LastUpdateTime") = Now
        Next

        ' Both branches pass the whole M_NkyShainShoyoShikyubi table to the DacBase dataset insert
        ' and return its result; only the source of the connection differs.
        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyShainShoyoShikyubi", "M_NkyShainShoyoShikyubi", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShainShoyoShikyubi", "M_NkyShainShoyoShikyubi", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 事業所IDと内部IDと管理IDを指定して、削除を行う
    ''' </summary>
    ''' <param name="JimushoID">削除対象の事業所ID</param>
    ''' <param name="NaibuID">削除対象の内部ID</param>
    ''' <param name="KanriID">削除対象の管理ID</param>
    ''' <returns>削除成功した数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo
        Dim prmCollection As New DacBase.ParameterCollection
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyShainShoyoShikyubi " '社員別賞与支給日の削除
        ' KanriID narrows the pair's delete, so other KanriID values of the same JimushoID and
        ' NaibuID remain, e.g. deleting KanriID 2 leaves the rows with KanriID 3.
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID" + " AND (KanriID = @KanriID)"

        prmCollection.Add("@JimushoID", JimushoID)
        prmCollection.Add("@NaibuID", NaibuID)
        prmCollection.Add("@KanriID", KanriID)

        ' sumCount receives a single ExecDelete result, so that count is returned unchanged.
        Dim sumCount As Integer = 0
        'SQL実行
        If con Is Nothing Then
            sumCount += ExecDelete(sql, prmCollection, DataVersion)
        Else
            sumCount += ExecDelete(con, trans, sql, prmCollection, DataVersion)
        End If
        Return sumCount
    End Function

#Region "　データセットを取得する関数群(タブ別) "
    ''' <summary>
    ''' データセットを取得するデリゲートメソッド
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNkyShainShoyoShikyubiData() As DataSet
        Dim ds As New NkyShainShoyoShikyubiData
        ' CaseSensitive = True makes string comparisons in the returned dataset distinguish case.
        ds.CaseSensitive = True
        Return ds
    End Function


    ''' <summary>
    ''' データセット取得デリゲートメソッド
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetStrongTypeDataSet() As DataSet
        ' CaseSensitive stays False here, so string comparisons in datasets from the Kai and
        ' multi-KanriID queries ignore case.
        Dim ds As New NkyShainShoyoShikyubiData
        Return ds
    End Function
#End Region

End Class
