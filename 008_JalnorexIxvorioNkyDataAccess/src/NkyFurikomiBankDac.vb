' Reads, inserts and deletes the transfer bank account rows of M_NkyFurikomiBank for one
' JimushoID/NaibuID pair via INkyDac. SelectInfo and DeleteInfo filter on that pair only, so they
' cover every period row it has. InsertInfo copies sixteen columns from each row of the caller's
' DataSet into a fixed INSERT. It takes LastUpdateUserID from its argument and LastUpdateTime from
' GETDATE(). Each method runs without a caller connection when con is Nothing, and otherwise on
' the caller's con and trans, so DeleteInfo and InsertInfo can share one transaction.
Option Strict On
Option Explicit On

Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")>
Public Class NkyFurikomiBankDac
	Inherits DacBase
	Implements INkyDac

	''' <summary>
	''' データセットID
	''' </summary>
	''' <value>データセットID</value>
	''' <returns>データセットID</returns>
	''' <remarks></remarks>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
		Get
			' This is the same id as NkyFurikomiBankHistoryDac returns, because both classes build
			' Nky.Data.NkyFurikomiBankData.
			Return "NkyFurikomiBankData"
		End Get
	End Property

	''' <summary>
	''' パラメータで渡されたキーを条件に、該当の日のために有効なある内部IDに対する銀行を取得します。
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="con">コネクション</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>取得した振込銀行情報</returns>
	''' <remarks></remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

		Dim params As New ParameterCollection
		Dim cols As New StringBuilder

		cols.Append("SELECT  JimushoID ")
		cols.Append(" , NaibuID ")
		cols.Append(" , FurikomiBankID ")
		cols.Append(" , StartYmd ")
		cols.Append(" , EndYmd ")
		cols.Append(" , BankCode ")
		cols.Append(" , BankName ")
		cols.Append(" , BankNameFurigana ")
		cols.Append(" , ShitenCode ")
		cols.Append(" , ShitenName ")
		cols.Append(" , ShitenNameFurigana ")
		cols.Append(" , KozaShubetsu ")
		cols.Append(" , KozaCode ")
		cols.Append(" , KomonsakiName ")
		cols.Append(" , KomonsakiNameFurigana ")
		cols.Append(" , FBCode ")
		cols.Append(" , RowVersion ")
		cols.Append(" , LastUpdateUserID ")
		cols.Append(" , LastUpdateTime ")
		cols.Append("  FROM  M_NkyFurikomiBank ")
		' There is no date filter, so every period row of the key is returned, even though the
		' summary speaks of a given day. NkyFurikomiBankHistoryDac adds the date range test.
		cols.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

		Dim strSql As String = cols.ToString

		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)

		' When con is Nothing, the overload without a connection is used. Otherwise the caller's
		' con and trans are passed through unchanged.
		If con Is Nothing Then
			' GetNkyFurikomiBank is passed as a delegate, so ExecSelect can obtain a new typed
			' DataSet for each call.
			Return ExecSelect(strSql, params, AddressOf GetNkyFurikomiBank, DataVersion)
		Else
			Return ExecSelect(con, trans, strSql, params, AddressOf GetNkyFurikomiBank, DataVersion)
		End If

	End Function

	''' <summary>
	''' 対象のスキームを含む、空のデータセットを返します
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetNkyFurikomiBank() As System.Data.DataSet
		Dim data As New Nky.Data.NkyFurikomiBankData
		' Makes string comparisons in this DataSet's tables, such as Select, Find and constraints,
		' distinguish case.
		data.CaseSensitive = True
		Return data
	End Function

	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の振込銀行を挿入します。
	''' </summary>
	''' <param name="ds">挿入更新対象の内容を含んだデータセット</param>
	''' <param name="con">コネクション。未指定なら新たに生成</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>影響があったデータの件数</returns>
	''' <remarks></remarks>
	Public Function InsertInfo(ByVal ds As DataSet, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0, _
		Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

		Dim params As New ParameterCollection
		Dim cols As New Text.StringBuilder
		' The column list, the VALUES list and the params below must stay in step. There are 18
		' columns, filled by 17 parameters plus getdate() for LastUpdateTime. RowVersion is left
		' to the database.
		cols.Append("INSERT INTO  M_NkyFurikomiBank ")
		cols.Append(" ( JimushoID  , NaibuID  , FurikomiBankID  , StartYmd  , EndYmd  , BankCode  , BankName  ")
		cols.Append(", BankNameFurigana  , ShitenCode , ShitenName , ShitenNameFurigana  , KozaShubetsu  , KozaCode  ")
		cols.Append("  , KomonsakiName  , KomonsakiNameFurigana  , FBCode  , LastUpdateUserID  , LastUpdateTime ) ")
		cols.Append("     VALUES ")
		cols.Append(" (@JimushoID,  @NaibuID,  @FurikomiBankID,  @StartYmd,  @EndYmd,  @BankCode,  @BankName ")
		cols.Append(",   @BankNameFurigana, @ShitenCode,  @ShitenName,@ShitenNameFurigana,  @KozaShubetsu,  @KozaCode")
		cols.Append(" , @KomonsakiName,  @KomonsakiNameFurigana,  @FBCode,  @LastUpdateUserID,  getdate() ) ")

		'パラメータ列
		params.Add("@JimushoID")
		params.Add("@NaibuID")
		params.Add("@FurikomiBankID")
		params.Add("@StartYmd")
		params.Add("@EndYmd")
		params.Add("@BankCode")
		params.Add("@BankName")
		params.Add("@BankNameFurigana")
		params.Add("@ShitenCode")
		params.Add("@ShitenName")
		params.Add("@ShitenNameFurigana")
		params.Add("@KozaShubetsu")
		params.Add("@KozaCode")
		params.Add("@KomonsakiName")
		params.Add("@KomonsakiNameFurigana")
		params.Add("@FBCode")
		params.Add("@LastUpdateUserID")

		Dim strSql As String = cols.ToString
		' ndiSum adds up the ExecInsert result of each row. An empty table returns 0 without
		' touching the database, and a DataSet without M_NkyFurikomiBank makes the loop throw.
		Dim ndiSum As Integer = 0

		'データセット内のデータを登録する
		For Each dr As DataRow In ds.Tables("M_NkyFurikomiBank").Rows
			' Column values are copied unchanged, including DBNull. A column name the row lacks
			' throws ArgumentException. The same parameter objects are reused and overwritten for
			' each row.
			params("@JimushoID").Value = dr("JimushoID")
			params("@NaibuID").Value = dr("NaibuID")
			params("@FurikomiBankID").Value = dr("FurikomiBankID")
			params("@StartYmd").Value = dr("StartYmd")
			params("@EndYmd").Value = dr("EndYmd")
			params("@BankCode").Value = dr("BankCode")
			params("@BankName").Value = dr("BankName")
			params("@BankNameFurigana").Value = dr("BankNameFurigana")
			params("@ShitenCode").Value = dr("ShitenCode")
			params("@ShitenName").Value = dr("ShitenName")
			params("@ShitenNameFurigana").Value = dr("ShitenNameFurigana")
			params("@KozaShubetsu").Value = dr("KozaShubetsu")
			params("@KozaCode").Value = dr("KozaCode")
			params("@KomonsakiName").Value = dr("KomonsakiName")
			params("@KomonsakiNameFurigana").Value = dr("KomonsakiNameFurigana")
			params("@FBCode").Value = dr("FBCode")
			' The UserID argument overrides any LastUpdateUserID in the row. The default "" is
			' stored as an empty string.
			params("@LastUpdateUserID").Value = UserID

			' This choice is made for each row. With con, every row's insert runs on the caller's
			' trans.
			If con Is Nothing Then
				ndiSum += ExecInsert(strSql, params, DataVersion)
			Else
				ndiSum += ExecInsert(con, trans, strSql, params, DataVersion)
			End If
		Next
		Return ndiSum
	End Function

	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の振込銀行を削除します。
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="con">コネクション。未指定なら新たに生成</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>処理件数</returns>
	''' <remarks></remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

		Dim params As New ParameterCollection
		Dim Sql As New StringBuilder
		Sql.Append("DELETE FROM M_NkyFurikomiBank ")
		' With no date condition, every period row of the key is removed, not only the current
		' one.
		Sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

		Dim strSql As String = Sql.ToString


		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)

		' When con is Nothing, the overload without a connection is used. Otherwise the caller's
		' con and trans are passed on.
		If con Is Nothing Then
			Return ExecDelete(strSql, params, DataVersion)
		Else
			Return ExecDelete(con, trans, strSql, params, DataVersion)
		End If

	End Function

End Class
