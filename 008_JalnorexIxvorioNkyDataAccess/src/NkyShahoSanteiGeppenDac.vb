' Reads, deletes and inserts rows of the T_NkyShahoSantei table through the DacBase helpers
' ExecSelect, ExecDelete and ExecInsert, and exposes each operation through INkyShahoSanteiDac.
' Every public method has two paths. If the caller passes no SqlConnection, it uses the helper
' overload that takes no connection. If the caller passes one, it uses the overload that runs on
' that connection and the given transaction, so several calls can share one transaction. Rows are
' matched by JimushoID, NaibuID and SanteiKaishiYm. DeleteInfoSantei and InsertInfo take their
' input from the DataSet table named T_NkyShahoSantei. Selected rows land in the typed
' NkyShahoSanteiData set built by GeDBTableInfo, whose name TypeDataSetId also returns.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' NkyShahoSanteiGeppen用DACクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.4.1")> _
Public Class NkyShahoSanteiGeppenDac
    Inherits DacBase
    Implements INkyShahoSanteiDac
    ''' <summary>
    ''' 社保算定月報テーブルを参照します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="SanteiKaishiYm">算定開始年月</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion"></param>
    ''' <returns>NkyShahoSanteiDataSet</returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                            ByVal SanteiKaishiYm As String, _
                             Optional ByVal con As SqlConnection = Nothing, _
                             Optional ByVal trans As SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShahoSanteiDac.SelectInfo

        ' Builds a parameterised SELECT for one key combination and hands ExecSelect a GetDataSet
        ' delegate to GeDBTableInfo, so the result is filled into a case-sensitive
        ' NkyShahoSanteiData rather than a plain DataSet; the DataVersion argument is passed
        ' through unchanged.
        Dim paramList As New ParameterCollection
        Dim sql As New StringBuilder
        ' The column list includes RowVersion, LastUpdateUserID and LastUpdateTime in addition to
        ' the business columns; InsertInfo writes the last two but has no RowVersion column, so
        ' anything that needs it must read it back through this query.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,SanteiKaishiYm ")
        sql.Append("      ,TekiyoKaishiYm ")
        sql.Append("      ,ShainCode ")
        sql.Append("      ,ShainName ")
        sql.Append("      ,JigyoshoCode ")
        sql.Append("      ,JigyoshoName ")
        sql.Append("      ,BUKACODE ")
        sql.Append("      ,BukaName ")
        sql.Append("      ,KenpoCode ")
        sql.Append("      ,Birthday ")
        sql.Append("      ,SanteiKbn ")
        sql.Append("      ,ShahoShubetsu ")
        sql.Append("      ,HokenshaSanteiKbn ")
        sql.Append("      ,KenpoToukyuKekka ")
        sql.Append("      ,KounenToukyuKekka ")
        sql.Append("      ,SaiSanteiTaishoKbn ")
        sql.Append("      ,JyuzenKaiteiTsuki ")
        sql.Append("      ,JyuzenKenpoHoushu ")
        sql.Append("      ,JyuzenKounenHoushu ")
        sql.Append("      ,JyuzenKenpoToukyu ")
        sql.Append("      ,JyuzenKounenToukyu ")
        sql.Append("      ,ShiharaiKisoTsuki1 ")
        sql.Append("      ,ShiharaiKisoTsuki2 ")
        sql.Append("      ,ShiharaiKisoTsuki3 ")
        sql.Append("      ,ShiharaiKisoNissu1 ")
        sql.Append("      ,ShiharaiKisoNissu1Kbn ")
        sql.Append("      ,ShiharaiKisoNissu2 ")
        sql.Append("      ,ShiharaiKisoNissu2Kbn ")
        sql.Append("      ,ShiharaiKisoNissu3 ")
        sql.Append("      ,ShiharaiKisoNissu3Kbn ")
        sql.Append("      ,KinsenShiharai1 ")
        sql.Append("      ,KinsenShiharai1Kbn ")
        sql.Append("      ,KinsenShiharai2 ")
        sql.Append("      ,KinsenShiharai2Kbn ")
        sql.Append("      ,KinsenShiharai3 ")
        sql.Append("      ,KinsenShiharai3Kbn ")
        sql.Append("      ,GenbutsuShiharai1 ")
        sql.Append("      ,GenbutsuShiharai1Kbn ")
        sql.Append("      ,GenbutsuShiharai2 ")
        sql.Append("      ,GenbutsuShiharai2Kbn ")
        sql.Append("      ,GenbutsuShiharai3 ")
        sql.Append("      ,GenbutsuShiharai3Kbn ")
        sql.Append("      ,ShiharaiGakuKei1 ")
        sql.Append("      ,ShiharaiGakuKei2 ")
        sql.Append("      ,ShiharaiGakuKei3 ")
        sql.Append("      ,ShikyuGoukei ")
        sql.Append("      ,ShikyuHeikin ")
        sql.Append("      ,ShuseiHeikin ")
        sql.Append("      ,KetteiKenpoHoushu ")
        sql.Append("      ,KetteiKounenHoushu ")
        sql.Append("      ,KetteiKenpoToukyu ")
        sql.Append("      ,KetteiKounenToukyu ")
        sql.Append("      ,KenpoToukyuSa ")
        sql.Append("      ,KounenToukyuSa ")
        sql.Append("      ,SokyuShiharai ")
        sql.Append("      ,ShokoukyuKbn ")
        sql.Append("      ,ShokoukyuSa ")
        sql.Append("      ,ShokoukyuYm ")
        sql.Append("      ,Riyu ")
        sql.Append("      ,KoteikyuHendouKbn ")
        sql.Append("      ,KoteikyuHendouKbnChangeKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM T_NkyShahoSantei ")
        ' All three key columns are compared by equality with bound parameters, so a key value
        ' never becomes part of the SQL text; if no row matches, the returned DataSet simply has
        ' an empty table.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (SanteiKaishiYm = @SanteiKaishiYm)")

        Dim strSQL As String = sql.ToString

        ' The parameter names must match the @ placeholders in the WHERE clause exactly; renaming
        ' one side without the other breaks the query.
        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)
        paramList.Add("@SanteiKaishiYm", SanteiKaishiYm)

        ' Without a connection the helper overload without one is used; the choice depends only on
        ' con, so a transaction passed without a connection is ignored here.
        If con Is Nothing Then
            Return ExecSelect(strSQL, _
                                      paramList, _
                                      New GetDataSet(AddressOf GeDBTableInfo), _
                                      DataVersion)
        Else
            ' With a connection, trans is forwarded as given, which may be Nothing, and the query
            ' then runs on that connection outside any transaction.
            Return ExecSelect(con, _
                                      trans, _
                                      strSQL, _
                                      paramList, _
                                      New GetDataSet(AddressOf GeDBTableInfo), _
                                      DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社保算定月報テーブルを削除します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="SanteiKaishiYm">算定開始年月</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion"></param>
    ''' <returns>削除件数</returns>
    ''' <remarks></remarks>
    Public Overloads Function DeleteInfo(ByVal JimushoID As String, _
                                            ByVal NaibuID As Integer, _
                                            ByVal SanteiKaishiYm As String, _
                                            Optional ByVal con As SqlConnection = Nothing, _
                                            Optional ByVal trans As SqlTransaction = Nothing, _
                                            Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShahoSanteiDac.DeleteInfo
        ' Deletes every row that has the given JimushoID, NaibuID and SanteiKaishiYm, using the
        ' same key as SelectInfo, and returns the count that ExecDelete reports, which is 0 when
        ' nothing matched.
        Dim paramList As New ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM T_NKYSHAHOSANTEI ")
        sql.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID And SanteiKaishiYm = @SanteiKaishiYm")

        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)
        paramList.Add("@SanteiKaishiYm", SanteiKaishiYm)

        Dim strSQL As String = sql.ToString

        ' Uses the same connection rule as SelectInfo, so a caller can run this delete and a later
        ' InsertInfo in one transaction by passing the same con and trans to both.
        If con Is Nothing Then
            Return ExecDelete(strSQL, paramList, DataVersion)
        Else
            Return ExecDelete(con, trans, strSQL, paramList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 「算定区分」が｢0:月報｣以外のデータで、分割発生月に月報で既に登録されているデータを削除する
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="SanteiKaishiYm">算定開始年月</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion"></param>
    ''' <returns>削除件数</returns>
    ''' <remarks></remarks>
    Public Overloads Function DeleteInfoSantei(ByVal ds As DataSet, _
                                            ByVal JimushoID As String, _
                                            ByVal NaibuID As Integer, _
                                            ByVal SanteiKaishiYm As String, _
                                            Optional ByVal con As SqlConnection = Nothing, _
                                            Optional ByVal trans As SqlTransaction = Nothing, _
                                            Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShahoSanteiDac.DeleteInfoSantei
        ' r holds the running total of rows deleted across all qualifying DataRows; it starts at
        ' 0, so an empty table or one with no qualifying row returns 0 without touching the
        ' database.
        Dim r As Integer = 0
        Dim paramList As ParameterCollection
        Dim sql As StringBuilder
        Dim strSQL As String

        ' DataSetから取得する項目
        Dim dr As DataRow
        ' These holders are reassigned for every DataRow; only SanteiKbn is read for rows that do
        ' not qualify.
        Dim strSanteiKbn As String
        Dim strKanriID As String
        Dim strTekiyoKaishiYm As String

        'DataSet.Tablesから取得
        For Each dr In ds.Tables("T_NkyShahoSantei").Rows
            ' NullReplace.NStr turns the cell into a String before the comparison, and Equals("1")
            ' is an exact ordinal match, so a value such as " 1" or "01" does not qualify.
            strSanteiKbn = NullReplace.NStr(dr.Item("SanteiKbn"))

            ' Only rows whose SanteiKbn is exactly "1" trigger a delete; every other value,
            ' including "0" and any other code, is skipped.
            If strSanteiKbn.Equals("1") Then
                ' KanriID and TekiyoKaishiYm come from the current DataRow and narrow the delete
                ' to that row's management ID and start of application.
                strKanriID = NullReplace.NStr(dr.Item("KanriID"))
                strTekiyoKaishiYm = NullReplace.NStr(dr.Item("TekiyoKaishiYm"))

                ' A new StringBuilder and ParameterCollection are created for each qualifying row,
                ' so each DELETE carries only that row's parameter values and nothing left over
                ' from the previous iteration.
                sql = New StringBuilder
                paramList = New ParameterCollection

                sql.Append("DELETE FROM T_NKYSHAHOSANTEI ")
                sql.Append("WHERE JimushoID = @JimushoID And ")
                sql.Append("NaibuID = @NaibuID And ")
                sql.Append("KanriID = @KanriID And ")
                ' The strict less-than keeps rows with the same SanteiKaishiYm as the argument.
                ' For example, with SanteiKaishiYm 202409, a row computed from 202409 stays and
                ' one computed from 202408 can be removed.
                sql.Append("SanteiKaishiYm < @SanteiKaishiYm And ")
                ' Only earlier-computed rows whose application starts on or after the DataRow's
                ' TekiyoKaishiYm are removed. For example, with a DataRow TekiyoKaishiYm of
                ' 202410, a SanteiKbn 0 row applying from 202410 or 202411 is deleted and one
                ' applying from 202409 is kept.
                sql.Append("TekiyoKaishiYm >= @TekiyoKaishiYm And ")
                ' The SanteiKbn value 0 is literal in the SQL, so only rows with that code are
                ' deleted and rows carrying other codes survive regardless of their months.
                sql.Append("SanteiKbn = 0 ")

                ' JimushoID and NaibuID come from the method arguments, not from the DataRow, so
                ' every row in ds is applied against the caller's employee even if its own key
                ' columns differ.
                paramList.Add("@JimushoID", JimushoID)
                paramList.Add("@NaibuID", NaibuID)
                paramList.Add("@KanriID", strKanriID)
                ' The upper bound for SanteiKaishiYm is the method argument and is the same for
                ' every iteration; only KanriID and TekiyoKaishiYm vary per row.
                paramList.Add("@SanteiKaishiYm", SanteiKaishiYm)
                paramList.Add("@TekiyoKaishiYm", strTekiyoKaishiYm)

                strSQL = sql.ToString

                ' Each qualifying row gets its own ExecDelete call on the connection chosen here;
                ' when con is supplied, all of them run on the same con and trans, and the counts
                ' add up in r.
                If con Is Nothing Then
                    r += ExecDelete(strSQL, paramList, DataVersion)
                Else
                    r += ExecDelete(con, trans, strSQL, paramList, DataVersion)
                End If
            End If
        Next

        ' The total can count a table row more than once only if separate deletes match it, which
        ' cannot happen because a deleted row is gone before the next statement runs.
        Return r
    End Function

    ''' <summary>
    ''' 社保算定月報テーブルを登録します。
    ''' </summary>
    ''' <param name="ds">NkyShahoSanteiDataSet</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion"></param>
    ''' <param name="UserID"></param>
    ''' <returns>更新件数</returns>
    ''' <remarks></remarks>
    Public Overloads Function InsertInfo(ByVal ds As DataSet, _
                                         Optional ByVal con As SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlTransaction = Nothing, _
                                         Optional ByVal DataVersion As Integer = 0, _
                                         Optional ByVal UserID As String = "") As Integer Implements INkyShahoSanteiDac.InsertInfo    '2011/12/13 追加

        ' Builds one INSERT statement and one parameter set, then for each DataRow in the
        ' T_NkyShahoSantei table copies the row's values into the parameters and executes. It
        ' returns the sum of the ExecInsert results, which is 0 for an empty table.
        Dim paramList As New ParameterCollection
        Dim sql As New StringBuilder
        ' The column list and the VALUES list are paired by position, so adding, removing or
        ' reordering a column requires the same change in both lists and in the parameter
        ' declarations and assignments below.
        sql.Append("INSERT INTO T_NkyShahoSantei ")
        sql.Append("( ")
        sql.Append("        JimushoID, ")
        sql.Append("        NaibuID, ")
        sql.Append("        KanriID, ")
        sql.Append("        SanteiKaishiYm, ")
        sql.Append("        TekiyoKaishiYm, ")
        sql.Append("        ShainCode, ")
        sql.Append("        ShainName, ")
        sql.Append("        JigyoshoCode, ")
        sql.Append("        JigyoshoName, ")
        sql.Append("        BUKACODE, ")
        sql.Append("        BukaName, ")
        sql.Append("        KenpoCode, ")
        sql.Append("        Birthday, ")
        sql.Append("        SanteiKbn, ")
        sql.Append("        ShahoShubetsu, ")
        sql.Append("        HokenshaSanteiKbn, ")
        sql.Append("        KenpoToukyuKekka, ")
        sql.Append("        KounenToukyuKekka, ")
        sql.Append("        SaiSanteiTaishoKbn, ")
        sql.Append("        JyuzenKaiteiTsuki, ")
        sql.Append("        JyuzenKenpoHoushu, ")
        sql.Append("        JyuzenKounenHoushu, ")
        sql.Append("        JyuzenKenpoToukyu, ")
        sql.Append("        JyuzenKounenToukyu, ")
        sql.Append("        ShiharaiKisoTsuki1, ")
        sql.Append("        ShiharaiKisoTsuki2, ")
        sql.Append("        ShiharaiKisoTsuki3, ")
        sql.Append("        ShiharaiKisoNissu1, ")
        sql.Append("        ShiharaiKisoNissu1Kbn, ")
        sql.Append("        ShiharaiKisoNissu2, ")
        sql.Append("        ShiharaiKisoNissu2Kbn, ")
        sql.Append("        ShiharaiKisoNissu3, ")
        sql.Append("        ShiharaiKisoNissu3Kbn, ")
        sql.Append("        KinsenShiharai1, ")
        sql.Append("        KinsenShiharai1Kbn, ")
        sql.Append("        KinsenShiharai2, ")
        sql.Append("        KinsenShiharai2Kbn, ")
        sql.Append("        KinsenShiharai3, ")
        sql.Append("        KinsenShiharai3Kbn, ")
        sql.Append("        GenbutsuShiharai1, ")
        sql.Append("        GenbutsuShiharai1Kbn, ")
        sql.Append("        GenbutsuShiharai2, ")
        sql.Append("        GenbutsuShiharai2Kbn, ")
        sql.Append("        GenbutsuShiharai3, ")
        sql.Append("        GenbutsuShiharai3Kbn, ")
        sql.Append("        ShiharaiGakuKei1, ")
        sql.Append("        ShiharaiGakuKei2, ")
        sql.Append("        ShiharaiGakuKei3, ")
        sql.Append("        ShikyuGoukei, ")
        sql.Append("        ShikyuHeikin, ")
        sql.Append("        ShuseiHeikin, ")
        sql.Append("        KetteiKenpoHoushu, ")
        sql.Append("        KetteiKounenHoushu, ")
        sql.Append("        KetteiKenpoToukyu, ")
        sql.Append("        KetteiKounenToukyu, ")
        sql.Append("        KenpoToukyuSa, ")
        sql.Append("        KounenToukyuSa, ")
        sql.Append("        SokyuShiharai, ")
        sql.Append("        ShokoukyuKbn, ")
        sql.Append("        ShokoukyuSa, ")
        sql.Append("        ShokoukyuYm, ")
        sql.Append("        Riyu, ")
        sql.Append("        KoteikyuHendouKbn, ")
        sql.Append("        KoteikyuHendouKbnChangeKbn, ")
        ' LastUpdateUserID is taken from each DataRow rather than from a method argument, so the
        ' caller must fill it in the DataSet before calling.
        sql.Append("        LastUpdateUserID, ")
        sql.Append("        LastUpdateTime ")
        sql.Append(")VALUES( ")
        sql.Append("        @JimushoID, ")
        sql.Append("        @NaibuID, ")
        sql.Append("        @KanriID, ")
        sql.Append("        @SanteiKaishiYm, ")
        sql.Append("        @TekiyoKaishiYm, ")
        sql.Append("        @ShainCode, ")
        sql.Append("        @ShainName, ")
        sql.Append("        @JigyoshoCode, ")
        sql.Append("        @JigyoshoName, ")
        sql.Append("        @BUKACODE, ")
        sql.Append("        @BukaName, ")
        sql.Append("        @KenpoCode, ")
        sql.Append("        @Birthday, ")
        sql.Append("        @SanteiKbn, ")
        sql.Append("        @ShahoShubetsu, ")
        sql.Append("        @HokenshaSanteiKbn, ")
        sql.Append("        @KenpoToukyuKekka, ")
        sql.Append("        @KounenToukyuKekka, ")
        sql.Append("        @SaiSanteiTaishoKbn, ")
        sql.Append("        @JyuzenKaiteiTsuki, ")
        sql.Append("        @JyuzenKenpoHoushu, ")
        sql.Append("        @JyuzenKounenHoushu, ")
        sql.Append("        @JyuzenKenpoToukyu, ")
        sql.Append("        @JyuzenKounenToukyu, ")
        sql.Append("        @ShiharaiKisoTsuki1, ")
        sql.Append("        @ShiharaiKisoTsuki2, ")
        sql.Append("        @ShiharaiKisoTsuki3, ")
        sql.Append("        @ShiharaiKisoNissu1, ")
        sql.Append("        @ShiharaiKisoNissu1Kbn, ")
        sql.Append("        @ShiharaiKisoNissu2, ")
        sql.Append("        @ShiharaiKisoNissu2Kbn, ")
        sql.Append("        @ShiharaiKisoNissu3, ")
        sql.Append("        @ShiharaiKisoNissu3Kbn, ")
        sql.Append("        @KinsenShiharai1, ")
        sql.Append("        @KinsenShiharai1Kbn, ")
        sql.Append("        @KinsenShiharai2, ")
        sql.Append("        @KinsenShiharai2Kbn, ")
        sql.Append("        @KinsenShiharai3, ")
        sql.Append("        @KinsenShiharai3Kbn, ")
        sql.Append("        @GenbutsuShiharai1, ")
        sql.Append("        @GenbutsuShiharai1Kbn, ")
        sql.Append("        @GenbutsuShiharai2, ")
        sql.Append("        @GenbutsuShiharai2Kbn, ")
        sql.Append("        @GenbutsuShiharai3, ")
        sql.Append("        @GenbutsuShiharai3Kbn, ")
        sql.Append("        @ShiharaiGakuKei1, ")
        sql.Append("        @ShiharaiGakuKei2, ")
        sql.Append("        @ShiharaiGakuKei3, ")
        sql.Append("        @ShikyuGoukei, ")
        sql.Append("        @ShikyuHeikin, ")
        sql.Append("        @ShuseiHeikin, ")
        sql.Append("        @KetteiKenpoHoushu, ")
        sql.Append("        @KetteiKounenHoushu, ")
        sql.Append("        @KetteiKenpoToukyu, ")
        sql.Append("        @KetteiKounenToukyu, ")
        sql.Append("        @KenpoToukyuSa, ")
        sql.Append("        @KounenToukyuSa, ")
        sql.Append("        @SokyuShiharai, ")
        sql.Append("        @ShokoukyuKbn, ")
        sql.Append("        @ShokoukyuSa, ")
        sql.Append("        @ShokoukyuYm, ")
        sql.Append("        @Riyu, ")
        sql.Append("        @KoteikyuHendouKbn, ")
        sql.Append("        @KoteikyuHendouKbnChangeKbn, ")
        '2012/06/01 追加
        sql.Append("        @LastUpdateUserID, ")
        ' LastUpdateTime is not a parameter; GETDATE() stamps it with the database server's clock
        ' at the moment each row is inserted, so rows in one call can differ slightly.
        sql.Append("        GETDATE()) ")
        ' The SQL text is built once and reused unchanged for every DataRow; only parameter values
        ' change between executions.
        Dim strSQL As String = sql.ToString

        ' Parameters are declared by name only, with no values; each one gets its value inside the
        ' loop through Items(name), so every name here must match both a placeholder and an
        ' assignment below.
        paramList.Add("@JimushoID")
        paramList.Add("@NaibuID")
        paramList.Add("@KanriID")
        paramList.Add("@SanteiKaishiYm")
        paramList.Add("@TekiyoKaishiYm")
        paramList.Add("@ShainCode")
        paramList.Add("@ShainName")
        paramList.Add("@JigyoshoCode")
        paramList.Add("@JigyoshoName")
        paramList.Add("@BUKACODE")
        paramList.Add("@BukaName")
        paramList.Add("@KenpoCode")
        paramList.Add("@Birthday")
        paramList.Add("@SanteiKbn")
        paramList.Add("@ShahoShubetsu")
        paramList.Add("@HokenshaSanteiKbn")
        paramList.Add("@KenpoToukyuKekka")
        paramList.Add("@KounenToukyuKekka")
        paramList.Add("@SaiSanteiTaishoKbn")
        paramList.Add("@JyuzenKaiteiTsuki")
        paramList.Add("@JyuzenKenpoHoushu")
        paramList.Add("@JyuzenKounenHoushu")
        paramList.Add("@JyuzenKenpoToukyu")
        paramList.Add("@JyuzenKounenToukyu")
        paramList.Add("@ShiharaiKisoTsuki1")
        paramList.Add("@ShiharaiKisoTsuki2")
        paramList.Add("@ShiharaiKisoTsuki3")
        paramList.Add("@ShiharaiKisoNissu1")
        paramList.Add("@ShiharaiKisoNissu1Kbn")
        paramList.Add("@ShiharaiKisoNissu2")
        paramList.Add("@ShiharaiKisoNissu2Kbn")
        paramList.Add("@ShiharaiKisoNissu3")
        paramList.Add("@ShiharaiKisoNissu3Kbn")
        paramList.Add("@KinsenShiharai1")
        paramList.Add("@KinsenShiharai1Kbn")
        paramList.Add("@KinsenShiharai2")
        paramList.Add("@KinsenShiharai2Kbn")
        paramList.Add("@KinsenShiharai3")
        paramList.Add("@KinsenShiharai3Kbn")
        paramList.Add("@GenbutsuShiharai1")
        paramList.Add("@GenbutsuShiharai1Kbn")
        paramList.Add("@GenbutsuShiharai2")
        paramList.Add("@GenbutsuShiharai2Kbn")
        paramList.Add("@GenbutsuShiharai3")
        paramList.Add("@GenbutsuShiharai3Kbn")
        paramList.Add("@ShiharaiGakuKei1")
        paramList.Add("@ShiharaiGakuKei2")
        paramList.Add("@ShiharaiGakuKei3")
        paramList.Add("@ShikyuGoukei")
        paramList.Add("@ShikyuHeikin")
        paramList.Add("@ShuseiHeikin")
        paramList.Add("@KetteiKenpoHoushu")
        paramList.Add("@KetteiKounenHoushu")
        paramList.Add("@KetteiKenpoToukyu")
        paramList.Add("@KetteiKounenToukyu")
        paramList.Add("@KenpoToukyuSa")
        paramList.Add("@KounenToukyuSa")
        paramList.Add("@SokyuShiharai")
        paramList.Add("@ShokoukyuKbn")
        paramList.Add("@ShokoukyuSa")
        paramList.Add("@ShokoukyuYm")
        paramList.Add("@Riyu")
        paramList.Add("@KoteikyuHendouKbn")
        paramList.Add("@KoteikyuHendouKbnChangeKbn")
        '2012/06/01 追加
        paramList.Add("@LastUpdateUserID")

        ' r accumulates the insert counts returned by ExecInsert for each DataRow.
        Dim r As Integer = 0
        Dim dr As DataRow
        'DataSet.Tablesから取得する項目
        For Each dr In ds.Tables("T_NkyShahoSantei").Rows
            ' Values are copied as stored in the DataRow, DBNull included, with no conversion.
            ' Every column named here must exist in the table, otherwise DataRow.Item throws on
            ' the first row.
            paramList.Items("@JimushoID").Value = dr.Item("JimushoID")
            paramList.Items("@NaibuID").Value = dr.Item("NaibuID")
            paramList.Items("@KanriID").Value = dr.Item("KanriID")
            paramList.Items("@SanteiKaishiYm").Value = dr.Item("SanteiKaishiYm")
            paramList.Items("@TekiyoKaishiYm").Value = dr.Item("TekiyoKaishiYm")
            paramList.Items("@ShainCode").Value = dr.Item("ShainCode")
            paramList.Items("@ShainName").Value = dr.Item("ShainName")
            paramList.Items("@JigyoshoCode").Value = dr.Item("JigyoshoCode")
            paramList.Items("@JigyoshoName").Value = dr.Item("JigyoshoName")
            paramList.Items("@BUKACODE").Value = dr.Item("BUKACODE")
            paramList.Items("@BukaName").Value = dr.Item("BukaName")
            paramList.Items("@KenpoCode").Value = dr.Item("KenpoCode")
            paramList.Items("@Birthday").Value = dr.Item("Birthday")
            paramList.Items("@SanteiKbn").Value = dr.Item("SanteiKbn")
            paramList.Items("@ShahoShubetsu").Value = dr.Item("ShahoShubetsu")
            paramList.Items("@HokenshaSanteiKbn").Value = dr.Item("HokenshaSanteiKbn")
            paramList.Items("@KenpoToukyuKekka").Value = dr.Item("KenpoToukyuKekka")
            paramList.Items("@KounenToukyuKekka").Value = dr.Item("KounenToukyuKekka")
            paramList.Items("@SaiSanteiTaishoKbn").Value = dr.Item("SaiSanteiTaishoKbn")
            paramList.Items("@JyuzenKaiteiTsuki").Value = dr.Item("JyuzenKaiteiTsuki")
            paramList.Items("@JyuzenKenpoHoushu").Value = dr.Item("JyuzenKenpoHoushu")
            paramList.Items("@JyuzenKounenHoushu").Value = dr.Item("JyuzenKounenHoushu")
            paramList.Items("@JyuzenKenpoToukyu").Value = dr.Item("JyuzenKenpoToukyu")
            paramList.Items("@JyuzenKounenToukyu").Value = dr.Item("JyuzenKounenToukyu")
            paramList.Items("@ShiharaiKisoTsuki1").Value = dr.Item("ShiharaiKisoTsuki1")
            paramList.Items("@ShiharaiKisoTsuki2").Value = dr.Item("ShiharaiKisoTsuki2")
            paramList.Items("@ShiharaiKisoTsuki3").Value = dr.Item("ShiharaiKisoTsuki3")
            paramList.Items("@ShiharaiKisoNissu1").Value = dr.Item("ShiharaiKisoNissu1")
            paramList.Items("@ShiharaiKisoNissu1Kbn").Value = dr.Item("ShiharaiKisoNissu1Kbn")
            paramList.Items("@ShiharaiKisoNissu2").Value = dr.Item("ShiharaiKisoNissu2")
            paramList.Items("@ShiharaiKisoNissu2Kbn").Value = dr.Item("ShiharaiKisoNissu2Kbn")
            paramList.Items("@ShiharaiKisoNissu3").Value = dr.Item("ShiharaiKisoNissu3")
            paramList.Items("@ShiharaiKisoNissu3Kbn").Value = dr.Item("ShiharaiKisoNissu3Kbn")
            paramList.Items("@KinsenShiharai1").Value = dr.Item("KinsenShiharai1")
            paramList.Items("@KinsenShiharai1Kbn").Value = dr.Item("KinsenShiharai1Kbn")
            paramList.Items("@KinsenShiharai2").Value = dr.Item("KinsenShiharai2")
            paramList.Items("@KinsenShiharai2Kbn").Value = dr.Item("KinsenShiharai2Kbn")
            paramList.Items("@KinsenShiharai3").Value = dr.Item("KinsenShiharai3")
            paramList.Items("@KinsenShiharai3Kbn").Value = dr.Item("KinsenShiharai3Kbn")
            paramList.Items("@GenbutsuShiharai1").Value = dr.Item("GenbutsuShiharai1")
            paramList.Items("@GenbutsuShiharai1Kbn").Value = dr.Item("GenbutsuShiharai1Kbn")
            paramList.Items("@GenbutsuShiharai2").Value = dr.Item("GenbutsuShiharai2")
            paramList.Items("@GenbutsuShiharai2Kbn").Value = dr.Item("GenbutsuShiharai2Kbn")
            paramList.Items("@GenbutsuShiharai3").Value = dr.Item("GenbutsuShiharai3")
            paramList.Items("@GenbutsuShiharai3Kbn").Value = dr.Item("GenbutsuShiharai3Kbn")
            paramList.Items("@ShiharaiGakuKei1").Value = dr.Item("ShiharaiGakuKei1")
            paramList.Items("@ShiharaiGakuKei2").Value = dr.Item("ShiharaiGakuKei2")
            paramList.Items("@ShiharaiGakuKei3").Value = dr.Item("ShiharaiGakuKei3")
            paramList.Items("@ShikyuGoukei").Value = dr.Item("ShikyuGoukei")
            paramList.Items("@ShikyuHeikin").Value = dr.Item("ShikyuHeikin")
            paramList.Items("@ShuseiHeikin").Value = dr.Item("ShuseiHeikin")
            paramList.Items("@KetteiKenpoHoushu").Value = dr.Item("KetteiKenpoHoushu")
            paramList.Items("@KetteiKounenHoushu").Value = dr.Item("KetteiKounenHoushu")
            paramList.Items("@KetteiKenpoToukyu").Value = dr.Item("KetteiKenpoToukyu")
            paramList.Items("@KetteiKounenToukyu").Value = dr.Item("KetteiKounenToukyu")
            paramList.Items("@KenpoToukyuSa").Value = dr.Item("KenpoToukyuSa")
            paramList.Items("@KounenToukyuSa").Value = dr.Item("KounenToukyuSa")
            paramList.Items("@SokyuShiharai").Value = dr.Item("SokyuShiharai")
            paramList.Items("@ShokoukyuKbn").Value = dr.Item("ShokoukyuKbn")
            paramList.Items("@ShokoukyuSa").Value = dr.Item("ShokoukyuSa")
            paramList.Items("@ShokoukyuYm").Value = dr.Item("ShokoukyuYm")
            paramList.Items("@Riyu").Value = dr.Item("Riyu")
            paramList.Items("@KoteikyuHendouKbn").Value = dr.Item("KoteikyuHendouKbn")
            paramList.Items("@KoteikyuHendouKbnChangeKbn").Value = dr.Item("KoteikyuHendouKbnChangeKbn")
            ' This is the last per-row assignment; because the same ParameterCollection is reused,
            ' each of its parameters must be reassigned here on every iteration, or it would keep
            ' the previous row's value.
            paramList.Items("@LastUpdateUserID").Value = dr.Item("LastUpdateUserID")

            ' Each DataRow is inserted by its own ExecInsert call. With con supplied, all inserts
            ' share con and trans, so the caller's transaction decides whether a failure part-way
            ' through keeps or discards the rows already inserted.
            If con Is Nothing Then
                r += ExecInsert(strSQL, paramList, DataVersion)
            Else
                r += ExecInsert(con, trans, strSQL, paramList, DataVersion)
            End If
        Next

        ' The total reflects only the rows inserted before returning. An exception from a later
        ' row leaves the method without a count, and earlier inserts remain unless the caller's
        ' transaction is rolled back.
        Return r
    End Function

    ''' <summary>
    ''' 社保算定月報データセットを生成します。
    ''' </summary>
    ''' <returns>NkyShahoSanteiData</returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet
        ' Factory passed to ExecSelect as the GetDataSet delegate, so each SelectInfo call gets a
        ' new, empty typed NkyShahoSanteiData to fill.
        Dim ds As New NkyShahoSanteiData
        ' CaseSensitive True makes string comparisons inside the DataSet, such as DataTable.Select
        ' filters and sorting, distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>データセットIDを返します。</summary>
    ''' <returns>データセットID</returns>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyShahoSanteiDac.TypeDataSetId
        Get
            ' The returned identifier is the name of the typed dataset class that GeDBTableInfo
            ' instantiates, so the two must change together if that class is renamed.
            Return "NkyShahoSanteiData"
        End Get
    End Property

End Class
