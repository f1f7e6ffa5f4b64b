' Reads, inserts and deletes the office information rows of M_CmmJimushoInfo, keyed by JimushoID,
' through the DacBase execution helpers. SelectInfo filters on the given JimushoID and fills a
' case-sensitive CmmJimushoInfoData dataset made by GetCmmJimushoInfo. InsertInfo copies each row
' of the caller's M_CmmJimushoInfo table into a reused parameter set and inserts it, and
' DeleteInfo removes the rows for one JimushoID. Each method uses the caller's connection and
' transaction when a connection is passed, and the connectionless DacBase overload otherwise.
' NaibuID is accepted to fit the INkyDac signature but is not read.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")>
Public Class CmmJimushoInfoDac
    Inherits DacBase
    Implements INkyDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Same name as the CmmJimushoInfoData type that GetCmmJimushoInfo builds to receive
            ' SelectInfo results.
            Return "CmmJimushoInfoData"
        End Get
    End Property

    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="JimushoID">JimushoID[in]</param>
    ''' <param name="NaibuID">内部ID[in]</param>
    ''' <param name="con">SqlConnection[in]Option指定可能であればTransactionは使用できない</param>
    ''' <param name="trans">SqlTransaction[in]TransactionをつかうときはOption指定不可</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(
                                ByVal JimushoID As String _
                                , ByVal NaibuID As Integer _
                                , Optional ByVal con As SqlConnection = Nothing _
                                , Optional ByVal trans As SqlTransaction = Nothing _
                                , Optional ByVal DataVersion As Integer = 0
                              ) As DataSet Implements INkyDac.SelectInfo

        'パラメータコレクション
        Dim ParamColl As New DacBase.ParameterCollection

        'SQL文
        Dim SQL As New StringBuilder

        '基本項目
        SQL.Append("SELECT JimushoID,ZeirishiHoujinKbn ")
        SQL.Append(",ShikibetsuNumber ,ZeirishiName,Furigana,JimushoName ,ZipCode,Address1 ,Address2,Tel ,Fax,ContactAddress1 ")
        SQL.Append(" ,ContactAddress2,ContactTel,ShozokuZeirishikai,Shibu,ZeirishiNumber,HomePageAddress,MailAddress  ,Todofuken ,ZeimushoCode,ZeimushoName ")
        ' RowVersion is selected but InsertInfo never writes it. LastUpdateUserID and
        ' LastUpdateTime are set by InsertInfo from UserID and GETDATE() rather than from the
        ' incoming row.
        SQL.Append(" ,ZeirishiSelect,ZeirishiEntryKbn  ,KanryoHyojiKbn ,ExportFolderPath ,RiyoshaID  ,RowVersion ,LastUpdateUserID  ,LastUpdateTime ")
        SQL.Append("  FROM M_CmmJimushoInfo ")

        ' JimushoID is bound as @JimushoID instead of being concatenated into the text. NaibuID
        ' plays no part in the filter.
        SQL.Append("WHERE (JimushoID = @JimushoID) ")
        Dim SQLString As String = SQL.ToString

        '検索条件
        ParamColl.Add("@JimushoID", JimushoID)

        'SQL文実行
        If con Is Nothing Then
            ' trans is passed only on the branch that has a connection, so a transaction supplied
            ' without con has no effect.
            Return ExecSelect(SQLString, ParamColl, AddressOf GetCmmJimushoInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, SQLString, ParamColl, AddressOf GetCmmJimushoInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' スキーマ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCmmJimushoInfo() As DataSet

        Dim Ds As New CmmJimushoInfoData
        ' Makes string comparisons inside the returned dataset, such as Select filters and unique
        ' constraints, distinguish upper and lower case.
        Ds.CaseSensitive = True

        Return Ds

    End Function

    ''' <summary>
    ''' INSERT処理
    ''' </summary>
    ''' <param name="ds">ds[in]DataSet</param>
    ''' <param name="con">SqlConnection[in]Option指定可能であればTransactionは使用できない</param>
    ''' <param name="trans">SqlTransaction[in]TransactionをつかうときはOption指定不可</param>
    ''' <param name="DataVersion"></param>
    ''' <param name="UserID">ユーザーID[in]</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(
                                ByVal ds As DataSet _
                                , Optional ByVal con As SqlConnection = Nothing _
                                , Optional ByVal trans As SqlTransaction = Nothing _
                                , Optional ByVal DataVersion As Integer = 0 _
                                , Optional ByVal UserID As String = ""
                              ) As Integer Implements INkyDac.InsertInfo

        'パラメータコレクション
        Dim ParamColl As New DacBase.ParameterCollection

        'SQL文
        Dim SQL As New StringBuilder

        '基本項目
        SQL.Append("INSERT INTO M_CmmJimushoInfo ")
        ' The column list and the VALUES list are matched by position: 27 columns copied from the
        ' row plus LastUpdateUserID and LastUpdateTime, 29 in all. Adding a column means changing
        ' both lists, the Add calls and the copy loop together.
        SQL.Append("  (JimushoID,ZeirishiHoujinKbn ,ShikibetsuNumber ,ZeirishiName,Furigana  ,JimushoName  ,ZipCode  ")
        SQL.Append(",Address1,Address2,Tel,Fax,ContactAddress1,ContactAddress2 ,ContactTel ,ShozokuZeirishikai")
        SQL.Append("   ,Shibu  ,ZeirishiNumber ,HomePageAddress ,MailAddress ,Todofuken  ,ZeimushoCode,ZeimushoName ")
        SQL.Append("  ,ZeirishiSelect ,ZeirishiEntryKbn ,KanryoHyojiKbn ,ExportFolderPath ,RiyoshaID ,LastUpdateUserID  ")
        SQL.Append(",LastUpdateTime)")
        SQL.Append("   VALUES ")
        SQL.Append("  (@JimushoID, @ZeirishiHoujinKbn,@ShikibetsuNumber,@ZeirishiName, @Furigana, @JimushoName, @ZipCode ")
        SQL.Append(", @Address1,@Address2, @Tel, @Fax, @ContactAddress1, @ContactAddress2, @ContactTel, @ShozokuZeirishikai")
        SQL.Append("   , @Shibu, @ZeirishiNumber, @HomePageAddress, @MailAddress, @Todofuken, @ZeimushoCode, @ZeimushoName")
        SQL.Append("   , @ZeirishiSelect, @ZeirishiEntryKbn, @KanryoHyojiKbn, @ExportFolderPath, @RiyoshaID, @LastUpdateUserID")
        ' LastUpdateTime takes the database server's current time, so it has no parameter and
        ' nothing is read from the row for it.
        SQL.Append("   , GETDATE()) ")

        Dim SQLString As String = SQL.ToString

        '項目設定
        ParamColl.Add("@JimushoID")
        ' All 28 placeholders are declared once, before the loop, and reused for every row. Each
        ' name here must appear both in SQLString and in the assignments inside the loop.
        ParamColl.Add("@ZeirishiHoujinKbn")
        ParamColl.Add("@ShikibetsuNumber")
        ParamColl.Add("@ZeirishiName")
        ParamColl.Add("@Furigana")
        ParamColl.Add("@JimushoName")
        ParamColl.Add("@ZipCode")
        ParamColl.Add("@Address1")
        ParamColl.Add("@Address2")
        ParamColl.Add("@Tel")
        ParamColl.Add("@Fax")
        ParamColl.Add("@ContactAddress1")
        ParamColl.Add("@ContactAddress2")
        ParamColl.Add("@ContactTel")
        ParamColl.Add("@ShozokuZeirishikai")
        ParamColl.Add("@Shibu")
        ParamColl.Add("@ZeirishiNumber")
        ParamColl.Add("@HomePageAddress")
        ParamColl.Add("@MailAddress")
        ParamColl.Add("@Todofuken")
        ParamColl.Add("@ZeimushoCode")
        ParamColl.Add("@ZeimushoName")
        ParamColl.Add("@ZeirishiSelect")
        ParamColl.Add("@ZeirishiEntryKbn")
        ParamColl.Add("@KanryoHyojiKbn")
        ParamColl.Add("@ExportFolderPath")
        ParamColl.Add("@RiyoshaID")
        ParamColl.Add("@LastUpdateUserID")

        'INSERT文実行
        Dim ret As Integer = 0
        ' ds must contain a table named M_CmmJimushoInfo; if it does not, the indexer returns
        ' Nothing and .Rows throws. Rows are inserted in table order, and an exception from
        ' ExecInsert ends the loop after earlier rows have already been executed.
        For Each row As DataRow In ds.Tables("M_CmmJimushoInfo").Rows

            ' Each row must have all 27 of these columns, or DataRow's indexer throws. DBNull
            ' values are assigned to the parameters unchanged.
            ParamColl("@JimushoID").Value = row("JimushoID")
            ParamColl("@ZeirishiHoujinKbn").Value = row("ZeirishiHoujinKbn")
            ParamColl("@ShikibetsuNumber").Value = row("ShikibetsuNumber")
            ParamColl("@ZeirishiName").Value = row("ZeirishiName")
            ParamColl("@Furigana").Value = row("Furigana")
            ParamColl("@JimushoName").Value = row("JimushoName")
            ParamColl("@ZipCode").Value = row("ZipCode")
            ParamColl("@Address1").Value = row("Address1")
            ParamColl("@Address2").Value = row("Address2")
            ParamColl("@Tel").Value = row("Tel")
            ParamColl("@Fax").Value = row("Fax")
            ParamColl("@ContactAddress1").Value = row("ContactAddress1")
            ParamColl("@ContactAddress2").Value = row("ContactAddress2")
            ParamColl("@ContactTel").Value = row("ContactTel")
            ParamColl("@ShozokuZeirishikai").Value = row("ShozokuZeirishikai")
            ParamColl("@Shibu").Value = row("Shibu")
            ParamColl("@ZeirishiNumber").Value = row("ZeirishiNumber")
            ParamColl("@HomePageAddress").Value = row("HomePageAddress")
            ParamColl("@MailAddress").Value = row("MailAddress")
            ParamColl("@Todofuken").Value = row("Todofuken")
            ParamColl("@ZeimushoCode").Value = row("ZeimushoCode")
            ParamColl("@ZeimushoName").Value = row("ZeimushoName")
            ParamColl("@ZeirishiSelect").Value = row("ZeirishiSelect")
            ParamColl("@ZeirishiEntryKbn").Value = row("ZeirishiEntryKbn")
            ParamColl("@KanryoHyojiKbn").Value = row("KanryoHyojiKbn")
            ParamColl("@ExportFolderPath").Value = row("ExportFolderPath")
            ParamColl("@RiyoshaID").Value = row("RiyoshaID")
            ' LastUpdateUserID comes from the UserID argument rather than the row, so every row in
            ' one call gets the same value, which is an empty string by default.
            ParamColl("@LastUpdateUserID").Value = UserID

            'SQL文実行
            If con Is Nothing Then
                ' Per-row results are summed; for example, two rows each reporting 1 give 2.
                ret += ExecInsert(SQLString, ParamColl, DataVersion)
            Else
                ret += ExecInsert(con, trans, SQLString, ParamColl, DataVersion)
            End If

        Next

        ' An empty table returns 0. Otherwise the return value is the sum of the per-row
        ' ExecInsert results.
        Return ret

    End Function

    ''' <summary>
    ''' DELETE処理
    ''' </summary>
    ''' <param name="JimushoID">JimushoID[in]</param>
    ''' <param name="NaibuID">内部ID[in]</param>
    ''' <param name="con">SqlConnection[in]Option指定可能であればTransactionは使用できない</param>
    ''' <param name="trans">SqlTransaction[in]TransactionをつかうときはOption指定不可</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        'パラメータコレクション
        Dim ParamColl As New DacBase.ParameterCollection

        'SQL文
        Dim SQL As New StringBuilder

        '基本項目
        SQL.Append("DELETE FROM M_CmmJimushoInfo ")
        ' Only rows for this JimushoID are removed; NaibuID does not narrow the delete.
        SQL.Append("   WHERE (JimushoID = @JimushoID) ")

        Dim SQLString As String = SQL.ToString

        '検索条件
        ParamColl.Add("@JimushoID", JimushoID)

        'DELETE文実行
        Dim ret As Integer = 0
        If con Is Nothing Then
            ' ret starts at 0 and receives one ExecDelete result, so it equals that result.
            ret += ExecDelete(SQLString, ParamColl, DataVersion)
        Else
            ret += ExecDelete(con, trans, SQLString, ParamColl, DataVersion)
        End If


        Return ret
    End Function

End Class
