' Reads, inserts, deletes and replaces rows of M_NkyShainKyuyoShikyubi for a JimushoID and NaibuID
' pair, as the INkyDac implementation for that table. The two-key SelectInfo and DeleteInfo cover
' every KanriID, Tsuki and Kai under the pair, while a second SelectInfo narrows to one KanriID,
' Tsuki and Kai. InsertInfo writes row by row with parameters. UpdateInfo instead gathers the keys
' of the caller's current and deleted rows into a session temp table, deletes the matching
' database rows in one statement, and then inserts the current rows through the DataSet-based
' ExecInsert. Without a caller connection, UpdateInfo reruns itself through OnOwnConnection so the
' whole sequence shares one connection.
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

<ClassVersion("1.0.0")> _
Public Class NkyShainKyuyoShikyubiDac
    Inherits DacBase
    Implements INkyDac

#Region " フィールド定義 "
    '-------------------------------------------------------------------------------
    ' フィールド定義
    '-------------------------------------------------------------------------------
#End Region

#Region " コンストラクタ "
    '-------------------------------------------------------------------------------
    ' 　機能：コンストラクタ
    '
    ' 引数　：なし
    '
    ' 　戻値：なし
    '-------------------------------------------------------------------------------


    '-------------------------------------------------------------------------------
    ' プロパティ　    : TypeDataSetId
    ' 返り値　　　    : DataSet のタイプ名
    '--------------------------------------------------
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Names the typed DataSet that GetNkyShainKyuyoShikyubiData creates for both
            ' SelectInfo overloads.
            Return "NkyShainKyuyoShikyubiData"
        End Get
    End Property    'ReadOnly Property TypeDataSetId() As String

#End Region

#Region " 一意キー検索処理 "

    '--------------------------------------------------
    ' メソッド　      : SelectInfo
    ' 返り値　　　    : なし
    '--------------------------------------------------
    Public Function SelectInfo( _
        ByVal jimushoID As String, _
        ByVal NaibuID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As System.Data.DataSet Implements INkyDac.SelectInfo
        '

        '
        ' パラメータコレクション
        Dim prms As New ParameterCollection

        Dim sql As String

        ' SQL文の生成
        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,Shikyubi ")
        sb.Append("      ,ShikyubiKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,InputFlg ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        ' Genzeigaku is read here and written by InsertInfo, while RowVersion is read but never
        ' written by this class.
        sb.Append("      ,Genzeigaku ")
        sb.Append("  FROM M_NkyShainKyuyoShikyubi ")
        ' Returns every KanriID, Tsuki and Kai for the pair, ordered by Tsuki then Kai, which is
        ' the same set DeleteInfo removes.
        sb.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sb.Append("  ORDER BY Tsuki, Kai ")
        sql = sb.ToString()

        ' パラメータを設定する
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", NaibuID)


        ' SELECTを行う
        If con Is Nothing Then
            Return ExecSelect(sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoShikyubiData), DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoShikyubiData), DataVersion)
        End If

    End Function

    '--------------------------------------------------
    ' メソッド　      : SelectInfo
    ' 返り値　　　    : なし
    '--------------------------------------------------
    Public Function SelectInfo( _
        ByVal jimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Tsuki As Integer, _
        ByVal Kai As Integer, _
        ByVal KanriID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As System.Data.DataSet
        '

        '
        ' パラメータコレクション
        Dim prms As New ParameterCollection

        Dim sql As String

        ' SQL文の生成
        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,Shikyubi ")
        sb.Append("      ,ShikyubiKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,InputFlg ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyShainKyuyoShikyubi ")
        ' All five keys must match, and this overload has no Implements clause. Its column list
        ' stops at LastUpdateTime, so unlike the two-key overload it does not read Genzeigaku.
        sb.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (Tsuki = @Tsuki) AND (Kai = @Kai) AND (KanriID = @KanriID)")
        sb.Append("  ORDER BY Tsuki, Kai ")
        sql = sb.ToString()

        ' パラメータを設定する
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Tsuki", Tsuki)
        prms.Add("@Kai", Kai)
        prms.Add("@KanriID", KanriID)

        ' SELECTを行う
        If con Is Nothing Then
            Return ExecSelect(sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoShikyubiData), DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoShikyubiData), DataVersion)
        End If

    End Function

#End Region

#Region "一意キーGet処理"

    '***************************************************
    ' メソッド      : GetNkyShainKyuyoShikyubiData
    ' 機能          : NkyShainKyuyoShikyubiData の一意キー検索のGet処理
    ' 返り値        : NkyShainKyuyoShikyubiData のDataSet
    '--------------------------------------------------
    Private Function GetNkyShainKyuyoShikyubiData() As DataSet
        ' Called through the GetDataSet delegate, so each select fills a new typed
        ' NkyShainKyuyoShikyubiData. CaseSensitive makes string comparisons in its Select, filters
        ' and unique constraints distinguish case.
        Dim dt As New NkyShainKyuyoShikyubiData()
        dt.CaseSensitive = True

        Return dt
    End Function

#End Region

#Region "挿入系処理"

    '***************************************************
    ' メソッド      : InsertInfo
    ' 機能          : 挿入処理
    ' 返り値        : Ineterge
    ' 機能説明      : DataSetで挿入する。
    '--------------------------------------------------
    Public Function InsertInfo( _
            ByVal ds As System.Data.DataSet, _
            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0, _
            Optional ByVal UserID As String = "" _
            ) As Integer Implements INkyDac.InsertInfo

        '
        ' パラメータコレクション
        Dim prms As New ParameterCollection

        Dim sql As String

        ' SQL文の生成
        Dim sb As New StringBuilder

        ' RowVersion is not written. LastUpdateTime takes GETDATE(), the database server's clock,
        ' and LastUpdateUserID comes from the UserID argument rather than from the row.
        sb.Append("INSERT INTO M_NkyShainKyuyoShikyubi ")
        sb.Append("           (JimushoID ")
        sb.Append("           ,NaibuID ")
        sb.Append("           ,KanriID ")
        sb.Append("           ,Tsuki ")
        sb.Append("           ,Kai ")
        sb.Append("           ,StartYmd ")
        sb.Append("           ,EndYmd ")
        sb.Append("           ,Shikyubi ")
        sb.Append("           ,ShikyubiKbn ")
        sb.Append("           ,InputFlg ")
        sb.Append("           ,LastUpdateUserID ")
        sb.Append("           ,LastUpdateTime ")
        sb.Append("           ,Genzeigaku) ")
        sb.Append("     VALUES ")
        sb.Append("           (@JimushoID ")
        sb.Append("           ,@NaibuID ")
        sb.Append("           ,@KanriID ")
        sb.Append("           ,@Tsuki ")
        sb.Append("           ,@Kai ")
        sb.Append("           ,@StartYmd ")
        sb.Append("           ,@EndYmd ")
        sb.Append("           ,@Shikyubi ")
        sb.Append("           ,@ShikyubiKbn ")
        sb.Append("           ,@InputFlg ")
        sb.Append("           ,@LastUpdateUserID ")
        sb.Append("           ,GETDATE() ")
        sb.Append("           ,@Genzeigaku)  ")

        ' The text is built once. The twelve parameters below start without values and the loop
        ' overwrites every one per row, so no value carries from one row into the next.
        sql = sb.ToString()

        '
        ' パラメータを設定する
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@KanriID")
        prms.Add("@Tsuki")
        prms.Add("@Kai")
        prms.Add("@StartYmd")
        prms.Add("@EndYmd")
        prms.Add("@Shikyubi")
        prms.Add("@ShikyubiKbn")
        prms.Add("@InputFlg")
        prms.Add("@LastUpdateUserID")
        prms.Add("@Genzeigaku")

        Dim dr As DataRow

        Dim Rows As Integer = 0

        ' ds must hold a table named M_NkyShainKyuyoShikyubi. Rows sums what each ExecInsert
        ' reports, so two inserted rows return 2 and an empty table returns 0.
        For Each dr In ds.Tables("M_NkyShainKyuyoShikyubi").Rows

            prms.Items("@JimushoID").Value = dr("JimushoID")
            prms.Items("@NaibuID").Value = dr("NaibuID")
            prms.Items("@KanriID").Value = dr("KanriID")
            prms.Items("@Tsuki").Value = dr("Tsuki")
            prms.Items("@Kai").Value = dr("Kai")
            prms.Items("@StartYmd").Value = dr("StartYmd")
            prms.Items("@EndYmd").Value = dr("EndYmd")
            prms.Items("@Shikyubi").Value = dr("Shikyubi")
            prms.Items("@ShikyubiKbn").Value = dr("ShikyubiKbn")
            prms.Items("@InputFlg").Value = dr("InputFlg")
            prms.Items("@LastUpdateUserID").Value = UserID
            prms.Items("@Genzeigaku").Value = dr("Genzeigaku")
            If con Is Nothing Then
                Rows += ExecInsert(sql, prms, DataVersion)
            Else
                Rows += ExecInsert(con, trans, sql, prms, DataVersion)
            End If

        Next

        Return Rows

    End Function

#End Region

#Region "一意キー削除処理"

    '***************************************************
    ' メソッド      : DeleteInfo
    ' 機能          : 削除処理
    ' 返り値        : Ineterge
    '--------------------------------------------------
    Public Function DeleteInfo( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
            ) As Integer Implements INkyDac.DeleteInfo

        '
        ' パラメータコレクション
        Dim prms As New ParameterCollection

        Dim rwCnt As Integer

        Dim sql As String

        ' SQL文の生成
        sql = ""
        sql &= "DELETE FROM M_NkyShainKyuyoShikyubi "
        ' Removes every row for the pair across all KanriID, Tsuki and Kai values. rwCnt starts at
        ' 0 and takes the single ExecDelete count.
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

        '
        ' パラメータを設定する
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        '
        rwCnt = 0
        ' DELETEを行う
        If con Is Nothing Then
            rwCnt += ExecDelete(sql, prms, DataVersion)
        Else
            rwCnt += ExecDelete(con, trans, sql, prms, DataVersion)
        End If

        ' 処理件数を返す
        Return rwCnt

    End Function

#End Region


#Region "UpdateInfo"

    ''' <summary>UpdateInfo</summary>
    ''' <param name="ds">DataSet</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion"></param>
    ''' <param name="userId">更新者</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UpdateInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userID As String = "") As Integer

        ' The temp table below lives only in one session, so without the caller's connection
        ' every step runs on one connection of its own.
        If con Is Nothing Then
            ' The recursive call passes the new connection and Nothing for the transaction, so it
            ' takes the path below, and its result is returned unchanged.
            Return OnOwnConnection(Function(ownCon) UpdateInfo(ds, ownCon, Nothing, dataVersion, userID))
        End If
        Dim sb As New Text.StringBuilder(2000)
        ' btds carries only the keys to delete, in a table named deleteTable. The first copy comes
        ' from DefaultView, whose default filter shows current rows only, so it holds the six key
        ' columns of Added, Modified and Unchanged rows at their current values. Any RowFilter or
        ' RowStateFilter the caller set on DefaultView narrows this copy further.
        Dim btds As New DataSet()

        '
        btds.Tables.Add( _
            ds.Tables("M_NkyShainKyuyoShikyubi").DefaultView.ToTable("deleteTable", False, _
                                                                    "JimushoID", _
                                                                    "NaibuID", _
                                                                    "KanriID", _
                                                                    "Tsuki", _
                                                                    "Kai", _
                                                                    "StartYmd"))
        ' Deleted rows are absent from that view and their current values cannot be read, so their
        ' keys are added from the Original version. For example, rows A unchanged, B modified, C
        ' deleted and D added give four keys: A, B and D as they are now and C as it was loaded.
        For Each delRow As DataRow In ds.Tables("M_NkyShainKyuyoShikyubi").Rows
            If delRow.RowState = DataRowState.Deleted Then
                btds.Tables("deleteTable").Rows.Add(delRow("JimushoID", DataRowVersion.Original), _
                                                    delRow("NaibuID", DataRowVersion.Original), _
                                                    delRow("KanriID", DataRowVersion.Original), _
                                                    delRow("Tsuki", DataRowVersion.Original), _
                                                    delRow("Kai", DataRowVersion.Original), _
                                                    delRow("StartYmd", DataRowVersion.Original))
            End If
        Next

        ' 一時テーブル作成
        sb.Append( _
            "IF OBJECT_ID('tempdb..#deleteNkyShainKyuyoShikyubi') IS NOT NULL DROP TABLE #deleteNkyShainKyuyoShikyubi ")
        ' Every step must run on one connection (the caller's, or the one opened above without
        ' it), because a #table is visible only in the session that
        ' created it. The table is not dropped at the end, so a leftover from an earlier call
        ' on the same session is dropped here. SELECT INTO fails if the table already exists.
        ExecScalar(con, trans, sb.ToString(), New ParameterCollection(), dataVersion)
        sb.Remove(0, sb.Length)

        ' SELECT TOP 0 ... INTO creates the temp table empty, with its key columns typed as in
        ' M_NkyShainKyuyoShikyubi, so the DELETE compares like with like column for column.
        sb.Append( _
            "SELECT TOP 0 JimushoID, NaibuID, KanriID, Tsuki, Kai, StartYmd INTO #deleteNkyShainKyuyoShikyubi FROM M_NkyShainKyuyoShikyubi ")
        ExecScalar(con, trans, sb.ToString(), New ParameterCollection(), dataVersion)

        ' 一時テーブルに値をいれる
        ExecInsert(btds, "deleteTable", "#deleteNkyShainKyuyoShikyubi", con, trans, 0)

        ' Delete
        sb.Remove(0, sb.Length)
        ' One set-based DELETE removes each database row whose six key columns equal a temp-table
        ' row, and keys with no database row match nothing. Its count is not kept, so the method's
        ' result reflects only the insert.
        sb.Append("DELETE FROM M_NkyShainKyuyoShikyubi ")
        sb.Append("WHERE ")
        sb.Append("EXISTS ")
        sb.Append("( ")
        sb.Append(" SELECT * FROM #deleteNkyShainKyuyoShikyubi ")
        sb.Append(" WHERE M_NkyShainKyuyoShikyubi.JimushoID = #deleteNkyShainKyuyoShikyubi.JimushoID ")
        sb.Append(" AND   M_NkyShainKyuyoShikyubi.NaibuID = #deleteNkyShainKyuyoShikyubi.NaibuID ")
        sb.Append(" AND   M_NkyShainKyuyoShikyubi.KanriID = #deleteNkyShainKyuyoShikyubi.KanriID ")
        sb.Append(" AND   M_NkyShainKyuyoShikyubi.Tsuki = #deleteNkyShainKyuyoShikyubi.Tsuki ")
        sb.Append(" AND   M_NkyShainKyuyoShikyubi.Kai = #deleteNkyShainKyuyoShikyubi.Kai ")
        sb.Append(" AND   M_NkyShainKyuyoShikyubi.StartYmd = #deleteNkyShainKyuyoShikyubi.StartYmd ")
        sb.Append(") ")

        ExecDelete(con, trans, sb.ToString(), New ParameterCollection(), dataVersion)

        Dim row As DataRow

        'Insert
        For Each row In ds.Tables("M_NkyShainKyuyoShikyubi").Rows

            ' Deleted rows are skipped because their values cannot be read or written once
            ' deleted. Every other row is stamped with userID and the application clock's Now,
            ' which alters the caller's DataSet.
            If row.RowState <> DataRowState.Deleted Then
                row("LastUpdateUserID") = userID
                row("LastUpdateTime") = Now
            End If

        Next
        ' The DataSet-based ExecInsert writes the table back, and its count is the method's
        ' result. With an empty table the temp table stays empty and the DELETE matches nothing.
        Return ExecInsert(ds, "M_NkyShainKyuyoShikyubi", "M_NkyShainKyuyoShikyubi", con, trans, dataVersion)

    End Function

#End Region

End Class
