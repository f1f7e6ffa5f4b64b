' Gives date-bounded access to the transfer bank account rows of M_NkyFurikomiBank, the same table
' NkyFurikomiBankDac uses, through INkyHistoryDac. SelectInfo and DeleteInfo keep only the rows of
' the JimushoID/NaibuID key whose StartYmd–EndYmd range contains GyomuDate, so a select and a
' delete with the same arguments cover the same rows. InsertInfo sends one fixed INSERT for each
' row of the caller's DataSet. Each method runs without a caller connection when con is Nothing,
' and otherwise on the caller's con and trans.
Option Strict On
Option Explicit On

Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")>
Public Class NkyFurikomiBankHistoryDac
	Inherits DacBase
	Implements INkyHistoryDac

	''' <summary>
	''' データセットID
	''' </summary>
	''' <value>データセットID</value>
	''' <returns>データセットID</returns>
	''' <remarks></remarks>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
		Get
			' This is the same id as NkyFurikomiBankDac returns, since both classes build
			' Nky.Data.NkyFurikomiBankData.
			Return "NkyFurikomiBankData"
		End Get
	End Property

	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の振込銀行履歴を取得します。
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="GyomuDate">期間開始日</param>
	''' <param name="con">コネクション</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>取得した振込銀行履歴情報</returns>
	''' <remarks></remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, _
			Optional ByVal con As SqlClient.SqlConnection = Nothing, _
			Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
			Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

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
		' GyomuDate is tested against each row's range with an inclusive BETWEEN, so a row whose
		' EndYmd equals GyomuDate is still returned. If overlapping ranges of one key both cover
		' the date, both rows come back.
		cols.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuDate  BETWEEN StartYmd AND EndYmd) ")
		Dim strSql As String = cols.ToString
		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)
		params.Add("@GyomuDate", GyomuDate)
		' When con is Nothing, the overload without a connection is used. Otherwise the caller's
		' con and trans are passed through.
		If con Is Nothing Then
			' The delegate lets ExecSelect get a new typed DataSet for each call instead of one
			' shared instance.
			Return ExecSelect(strSql, params, AddressOf GetNkyFurikomiBank, DataVersion)
		Else
			Return ExecSelect(con, trans, strSql, params, AddressOf GetNkyFurikomiBank, DataVersion)
		End If
	End Function

	''' <summary>
	''' 対象のスキームを含む、空のデータセットを返します
	''' </summary>
	''' <returns>
	''' </returns>
	''' <remarks></remarks>
	Private Function GetNkyFurikomiBank() As System.Data.DataSet
		Dim data As New Nky.Data.NkyFurikomiBankData
		' Makes string comparisons in this DataSet's tables distinguish case.
		data.CaseSensitive = True
		Return data
	End Function

	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の振込銀行を挿入します（履歴テーブルへ）。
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
			Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo

		Dim params As New ParameterCollection
		Dim cols As New Text.StringBuilder
		' The statement writes to M_NkyFurikomiBank, the table NkyFurikomiBankDac also writes to,
		' and its text is identical to that class's InsertInfo. A column change must therefore be
		' made in both classes. It has 18 columns, with getdate() supplying LastUpdateTime and
		' RowVersion left to the database.
		cols.Append("INSERT INTO  M_NkyFurikomiBank ")
		cols.Append(" ( JimushoID  , NaibuID  , FurikomiBankID  , StartYmd  , EndYmd  , BankCode  , BankName  ")
		cols.Append(", BankNameFurigana  , ShitenCode , ShitenName , ShitenNameFurigana  , KozaShubetsu  , KozaCode  ")
		cols.Append("  , KomonsakiName  , KomonsakiNameFurigana  , FBCode  , LastUpdateUserID  , LastUpdateTime ) ")
		cols.Append("     VALUES ")
		cols.Append(" (@JimushoID,  @NaibuID,  @FurikomiBankID,  @StartYmd,  @EndYmd,  @BankCode,  @BankName ")
		cols.Append(",   @BankNameFurigana, @ShitenCode,  @ShitenName,@ShitenNameFurigana,  @KozaShubetsu,  @KozaCode")
		cols.Append(" , @KomonsakiName,  @KomonsakiNameFurigana,  @FBCode,  @LastUpdateUserID,  getdate() ) ")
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
		' ndiSum adds up one ExecInsert result per row. An empty table returns 0 and issues no
		' statement.
		Dim ndiSum As Integer = 0
		'データセット内のデータを登録する
		For Each dr As DataRow In ds.Tables("M_NkyFurikomiBank").Rows
			' Values are copied from the row as they are, including DBNull. A missing column
			' throws ArgumentException. The parameter objects are reused for each row.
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
			' The argument overrides any LastUpdateUserID in the row, and "" is written as an
			' empty string.
			params("@LastUpdateUserID").Value = UserID
			' This check runs for every row. With con, all inserts join the caller's trans.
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
	''' <param name="GyomuDate">期間開始日</param>
	''' <param name="con">コネクション。未指定なら新たに生成</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>処理件数</returns>
	''' <remarks></remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

		Dim params As New ParameterCollection
		Dim Sql As New StringBuilder
		Sql.Append("DELETE FROM M_NkyFurikomiBank ")
		' This uses the same inclusive range test as SelectInfo. Every row of the key covering
		' GyomuDate is deleted, including one whose StartYmd or EndYmd equals it.
		Sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuDate  BETWEEN StartYmd AND EndYmd) ")

		Dim strSql As String = Sql.ToString

		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)
		params.Add("@GyomuDate", GyomuDate)

		' When con is Nothing, the overload without a connection is used. Otherwise the caller's
		' con and trans are passed on unchanged.
		If con Is Nothing Then
			Return ExecDelete(strSql, params, DataVersion)
		Else
			Return ExecDelete(con, trans, strSql, params, DataVersion)
		End If

	End Function

End Class
