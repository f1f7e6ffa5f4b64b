' Reads, inserts and deletes rows of M_NkyShainFurikomiKoza, which hold bank, branch and account
' columns per JimushoID and NaibuID. It also lists distinct bank codes that fall inside the
' category ranges kept in M_CmmBankCategory. Each public method builds parameterized SQL text,
' fills a ParameterCollection, and hands both to a DacBase Exec helper. When the caller passes a
' connection, the helper overload that takes the connection and transaction is used; otherwise the
' overload without them runs. The select methods give ExecSelect a private factory through
' AddressOf, and that factory creates the DataSet instance the results are loaded into.
Option Explicit On
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社員マスタクラス
''' </summary>
''' <remarks>
''' 社員マスタのDACクラス。
''' </remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShainFurikomiKozaDac
	Inherits DacBase
	Implements INkyDac
#Region "定数定義"

#End Region

#Region "プロパティ"

	''' <summary>
	''' 対象データセットIDの設定
	''' </summary>
	''' <value>プロパティ定義はセットしたDataset名を返します。</value>
	''' <returns>MembersDataSet</returns>
	''' <remarks>このDacが扱うスキーマー定義された
	''' Datasetのインスタンス名を返します。
	''' <br/>
	''' <br/>例)
	''' <br/>Public Overrides Property TypeDataSetId() As String
	''' <br/>　Get
	''' <br/>　　Return "MembersDataSet"
	''' <br/>　End Get
	''' <br/>End Property
	''' </remarks>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
		Get
			' The returned name matches the typed DataSet class NkyShainFurikomiKozaData that
			' GetNkyShainFurikomiKoza instantiates, so the two should be kept in step when either
			' changes.
			Return "NkyShainFurikomiKozaData"
		End Get
	End Property

#End Region

#Region "Public関数"

	''' <summary>特定データ取得処理</summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
		'検索条件設定
		Dim criteria As New ParameterCollection
		' Selects every column that InsertInfo writes, plus RowVersion, which InsertInfo never
		' sets.
		Dim sql As New StringBuilder
		sql.Append("SELECT JimushoID ")
		sql.Append("      ,NaibuID ")
           sql.Append("      ,KanriID ")
           sql.Append("      ,KyuyoShoyoKbn ")
           sql.Append("      ,FurikomiKozaID ")
		sql.Append("      ,StartYmd ")
		sql.Append("      ,EndYmd ")
		sql.Append("      ,FurikomiBankID ")
		sql.Append("      ,BankCode ")
		sql.Append("      ,BankName ")
		sql.Append("      ,BankNameKbn ")
		sql.Append("      ,BankNameFurigana ")
		sql.Append("      ,BankNameFuriganaKbn ")
		sql.Append("      ,ShitenCode ")
		sql.Append("      ,ShitenCodeKbn ")
		sql.Append("      ,ShitenName ")
		sql.Append("      ,ShitenNameKbn ")
		sql.Append("      ,ShitenNameFurigana ")
		sql.Append("      ,ShitenNameFuriganaKbn ")
		sql.Append("      ,KozaShubetsu ")
		sql.Append("      ,KozaCode ")
		sql.Append("      ,KozaName ")
		sql.Append("      ,KozaNameFurigana ")
		sql.Append("      ,Furikomi ")
		sql.Append("      ,RowVersion ")
		sql.Append("      ,LastUpdateUserID ")
		sql.Append("      ,LastUpdateTime ")
		sql.Append("  FROM M_NkyShainFurikomiKoza ")
		' Matches on JimushoID and NaibuID only, so rows for every KanriID of that pair come back
		' together; NkyShainFurikomiKozaShainDac adds KanriID to the condition to narrow this.
		sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
           ' Sorting by KyuyoShoyoKbn first and FurikomiKozaID second keeps all rows of one
           ' KyuyoShoyoKbn adjacent, each group ordered by FurikomiKozaID.
           sql.Append("  ORDER BY KyuyoShoyoKbn, FurikomiKozaID ")

		Dim sqlstr As String = sql.ToString

		'パラメータを設定
		criteria.Add("@JimushoID", JimushoID)
		' Names must match the @ placeholders in the SQL text exactly; NaibuID is bound as an
		' Integer and JimushoID as a String.
		criteria.Add("@NaibuID", NaibuID)

		'データセットを設定
		If con Is Nothing Then
			' No connection was passed, so the helper overload without connection and transaction
			' runs the query; the GetNkyShainFurikomiKoza delegate supplies the DataSet that
			' receives the rows.
			Return ExecSelect(sqlstr, criteria, AddressOf GetNkyShainFurikomiKoza, DataVersion)
		Else
			' The caller's connection and transaction are handed to the helper, so the read runs
			' within the caller's unit of work.
			Return ExecSelect(con, trans, sqlstr, criteria, AddressOf GetNkyShainFurikomiKoza, DataVersion)
		End If
	End Function

	''' <summary>資金移動業者取得処理</summary>
       ''' <param name="jimushoID">事務所ID</param>
       ''' <param name="naibuID">内部ID</param>
       ''' <param name="kyuyoShoyoKbn">給与賞与区分</param>
	''' <returns></returns>
	''' <remarks></remarks>
       Public Function SelectInfoShikinIdoGyosha(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kyuyoShoyoKbn As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet
           '検索条件設定
           Dim criteria As New ParameterCollection
           Dim sql As New StringBuilder
           ' DISTINCT collapses duplicates produced by the join below. For example, one account
           ' row whose BankCode lies in two matching category ranges, or two rows with the same
           ' BankCode and BankName, yield a single output row.
           sql.Append("SELECT Distinct JimushoID ")
           sql.Append("      ,NaibuID ")
           sql.Append("      ,KyuyoShoyoKbn ")
           sql.Append("      ,BankCode ")
           sql.Append("      ,BankName ")
           sql.Append("  FROM M_NkyShainFurikomiKoza ")
           ' The applied subquery never references the outer table, so it behaves as a cross join:
           ' each account row is paired with every category row matching the LIKE pattern, and the
           ' BETWEEN test then keeps only the pairings whose range contains the BankCode.
           sql.Append("  CROSS APPLY ")
           sql.Append("  (SELECT BankKyodoCodeFrom, BankKyodoCodeTo FROM M_CmmBankCategory WHERE BankCategory LIKE '資金移動業者%') Category ")
           sql.Append("  WHERE  JimushoID = @JimushoID  ")
           sql.Append("  AND NaibuID = @NaibuID ")
           sql.Append("  AND KyuyoShoyoKbn = @KyuyoShoyoKbn ")
           ' Only rows with FurikomiKozaID 2 qualify; if the key and KyuyoShoyoKbn have no such
           ' row, the result is empty.
           sql.Append("  AND FurikomiKozaID = 2 ")
           ' BETWEEN includes both ends, so a range From 100 To 199 accepts BankCode 100 and 199
           ' as well as the values between.
           sql.Append("  AND BankCode BETWEEN Category.BankKyodoCodeFrom and Category.BankKyodoCodeTo ")
           sql.Append("  ORDER BY BankCode ")

           Dim sqlstr As String = sql.ToString

           'パラメータを設定
           criteria.Add("@JimushoID", jimushoID)
           criteria.Add("@NaibuID", naibuID)
           criteria.Add("@KyuyoShoyoKbn", kyuyoShoyoKbn)

           'データセットを設定
           If con Is Nothing Then
               ' The rows go into the untyped DataSet from GetShikinIdoGyosha rather than the
               ' typed one that SelectInfo uses.
               Return ExecSelect(sqlstr, criteria, AddressOf GetShikinIdoGyosha, dataVersion)
           Else
               Return ExecSelect(con, trans, sqlstr, criteria, AddressOf GetShikinIdoGyosha, dataVersion)
           End If
       End Function

	''' <summary>INSERT処理</summary>
	''' <param name="DS">更新対象データ</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
		' One INSERT statement is built and reused for every row. LastUpdateTime is filled by
		' GETDATE() on the database server rather than by a parameter, and RowVersion is not
		' listed.
		Dim criteria As New ParameterCollection
		Dim sql As New StringBuilder
		sql.Append("INSERT INTO M_NkyShainFurikomiKoza ")
		sql.Append("           (JimushoID ")
		sql.Append("           ,NaibuID ")
           sql.Append("           ,KanriID ")
           sql.Append("           ,KyuyoShoyoKbn ")
           sql.Append("           ,FurikomiKozaID ")
		sql.Append("           ,StartYmd ")
		sql.Append("           ,EndYmd ")
		sql.Append("           ,FurikomiBankID ")
		sql.Append("           ,BankCode ")
		sql.Append("           ,BankName ")
		sql.Append("           ,BankNameKbn ")
		sql.Append("           ,BankNameFurigana ")
		sql.Append("           ,BankNameFuriganaKbn ")
		sql.Append("           ,ShitenCode ")
		sql.Append("           ,ShitenCodeKbn ")
		sql.Append("           ,ShitenName ")
		sql.Append("           ,ShitenNameKbn ")
		sql.Append("           ,ShitenNameFurigana ")
		sql.Append("           ,ShitenNameFuriganaKbn ")
		sql.Append("           ,KozaShubetsu ")
		sql.Append("           ,KozaCode ")
		sql.Append("           ,KozaName ")
		sql.Append("           ,KozaNameFurigana ")
		sql.Append("           ,Furikomi ")
		sql.Append("           ,LastUpdateUserID ")
		sql.Append("           ,LastUpdateTime) ")
		sql.Append("     VALUES ")
		sql.Append("           (@JimushoID ")
		sql.Append("           ,@NaibuID ")
           sql.Append("           ,@KanriID ")
           sql.Append("           ,@KyuyoShoyoKbn ")
           sql.Append("           ,@FurikomiKozaID ")
		sql.Append("           ,@StartYmd ")
		sql.Append("           ,@EndYmd ")
		sql.Append("           ,@FurikomiBankID ")
		sql.Append("           ,@BankCode ")
		sql.Append("           ,@BankName ")
		sql.Append("           ,@BankNameKbn ")
		sql.Append("           ,@BankNameFurigana ")
		sql.Append("           ,@BankNameFuriganaKbn ")
		sql.Append("           ,@ShitenCode ")
		sql.Append("           ,@ShitenCodeKbn ")
		sql.Append("           ,@ShitenName ")
		sql.Append("           ,@ShitenNameKbn ")
		sql.Append("           ,@ShitenNameFurigana ")
		sql.Append("           ,@ShitenNameFuriganaKbn ")
		sql.Append("           ,@KozaShubetsu ")
		sql.Append("           ,@KozaCode ")
		sql.Append("           ,@KozaName ")
		sql.Append("           ,@KozaNameFurigana ")
		sql.Append("           ,@Furikomi ")
		sql.Append("           ,@LastUpdateUserID ")
		sql.Append("           ,GETDATE()) ")

		Dim sqlstr As String = sql.ToString

		' Parameters are registered once by name only. Their values are overwritten per row inside
		' the loop, so the same collection serves each ExecInsert call.
		criteria.Add("@JimushoID")
		criteria.Add("@NaibuID")
		criteria.Add("@KanriID")
           criteria.Add("@KyuyoShoyoKbn")
           criteria.Add("@FurikomiKozaID")
		criteria.Add("@StartYmd")
		criteria.Add("@EndYmd")
		criteria.Add("@FurikomiBankID")
		criteria.Add("@BankCode")
		criteria.Add("@BankName")
		criteria.Add("@BankNameKbn")
		criteria.Add("@BankNameFurigana")
		criteria.Add("@BankNameFuriganaKbn")
		criteria.Add("@ShitenCode")
		criteria.Add("@ShitenCodeKbn")
		criteria.Add("@ShitenName")
		criteria.Add("@ShitenNameKbn")
		criteria.Add("@ShitenNameFurigana")
		criteria.Add("@ShitenNameFuriganaKbn")
		criteria.Add("@KozaShubetsu")
		criteria.Add("@KozaCode")
		criteria.Add("@KozaName")
		criteria.Add("@KozaNameFurigana")
		criteria.Add("@Furikomi")
		criteria.Add("@LastUpdateUserID")

		Dim rtnint As Integer = 0

		' The DataSet must contain a table named M_NkyShainFurikomiKoza, otherwise Tables(...)
		' yields Nothing and the loop throws; an empty table inserts nothing and returns 0.
		For Each dr As DataRow In ds.Tables("M_NkyShainFurikomiKoza").Rows
			' Values are copied from the row without conversion, so the column types in the
			' DataSet decide what is sent.
			criteria("@JimushoID").Value = dr("JimushoID")
			criteria("@NaibuID").Value = dr("NaibuID")
			criteria("@KanriID").Value = dr("KanriID")
               criteria("@KyuyoShoyoKbn").Value = dr("KyuyoShoyoKbn")
               criteria("@FurikomiKozaID").Value = dr("FurikomiKozaID")
			criteria("@StartYmd").Value = dr("StartYmd")
			criteria("@EndYmd").Value = dr("EndYmd")
			criteria("@FurikomiBankID").Value = dr("FurikomiBankID")
			criteria("@BankCode").Value = dr("BankCode")
			criteria("@BankName").Value = dr("BankName")
			criteria("@BankNameKbn").Value = dr("BankNameKbn")
			criteria("@BankNameFurigana").Value = dr("BankNameFurigana")
			criteria("@BankNameFuriganaKbn").Value = dr("BankNameFuriganaKbn")
			criteria("@ShitenCode").Value = dr("ShitenCode")
			criteria("@ShitenCodeKbn").Value = dr("ShitenCodeKbn")
			criteria("@ShitenName").Value = dr("ShitenName")
			criteria("@ShitenNameKbn").Value = dr("ShitenNameKbn")
			criteria("@ShitenNameFurigana").Value = dr("ShitenNameFurigana")
			criteria("@ShitenNameFuriganaKbn").Value = dr("ShitenNameFuriganaKbn")
			criteria("@KozaShubetsu").Value = dr("KozaShubetsu")
			criteria("@KozaCode").Value = dr("KozaCode")
			criteria("@KozaName").Value = dr("KozaName")
			criteria("@KozaNameFurigana").Value = dr("KozaNameFurigana")
			criteria("@Furikomi").Value = dr("Furikomi")
			' LastUpdateUserID is taken from the UserID argument, not from the row; with the
			' default argument it is an empty string for every row.
			criteria("@LastUpdateUserID").Value = UserID

			If con Is Nothing Then
				' Each row is a separate statement and the returned counts are summed; for
				' example, three rows that each affect one row give 3.
				rtnint += ExecInsert(sqlstr, criteria, DataVersion)
			Else
				rtnint += ExecInsert(con, trans, sqlstr, criteria, DataVersion)
			End If
		Next

		Return rtnint
	End Function

	''' <summary>DELETE処理</summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
		'SQL文作成
		Dim criteria As New ParameterCollection
		Dim sqlstr As String = ""
		sqlstr &= "DELETE FROM M_NkyShainFurikomiKoza "
		' Removes every row for the JimushoID and NaibuID pair across all KanriID and
		' KyuyoShoyoKbn values; a pair with no rows deletes nothing and the count is 0.
		sqlstr &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

		'パラメータ作成
		criteria.Add("@JimushoID", JimushoID)
		criteria.Add("@NaibuID", NaibuID)
		Dim rtnint As Integer = 0

		If con Is Nothing Then
			' rtnint starts at 0 and receives a single result, so the value returned is
			' ExecDelete's count.
			rtnint += ExecDelete(sqlstr, criteria, DataVersion)
		Else
			rtnint += ExecDelete(con, trans, sqlstr, criteria, DataVersion)
		End If

		Return rtnint
	End Function

#End Region

#Region "Private関数"

	''' <summary>
	''' SelectInfo passes this as the factory to ExecSelect; each call returns a new typed
	''' NkyShainFurikomiKozaData.
	''' </summary>
	Private Function GetNkyShainFurikomiKoza() As DataSet
		Dim objDataSet As New NkyShainFurikomiKozaData

		' CaseSensitive makes string comparisons inside this DataSet, such as DataTable.Select
		' filters and sorting, distinguish upper and lower case.
		objDataSet.CaseSensitive = True

		Return objDataSet
	End Function

       ''' <summary>
       ''' Factory for SelectInfoShikinIdoGyosha: a plain case-sensitive DataSet with one table
       ''' named ShikinIdoGyosha, which has no columns until it is filled.
       ''' </summary>
       Private Function GetShikinIdoGyosha() As DataSet
           Dim objDataSet As New DataSet

           objDataSet.Tables.Add("ShikinIdoGyosha")

           objDataSet.CaseSensitive = True

           Return objDataSet
       End Function

#End Region

End Class
