' Handles date-bounded access to the free heading rows in M_NkyFreeMidashi, the same table
' NkyFreeMidashiDac uses, through INkyHistoryDac. SelectInfo and DeleteInfo narrow the
' JimushoID/NaibuID key to the rows whose StartYmd–EndYmd range contains a given date. InsertInfo
' issues one parameterized INSERT for each row of the caller's DataSet. Each method runs without a
' caller connection when con is Nothing, and otherwise on the caller's con and trans, so a delete
' followed by an insert can share one transaction.
Option Strict On
Option Explicit On

Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")>
Public Class NkyFreeMidashiHistoryDac
	Inherits DacBase
	Implements INkyHistoryDac

	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の自由見出しを削除します。
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="StartYmd">期間開始日</param>
	''' <param name="con">コネクション。未指定なら新たに生成</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>処理件数</returns>
	''' <remarks></remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

		Dim params As New ParameterCollection

		Dim sql As String = ""
		sql &= "DELETE FROM M_NkyFreeMidashi "
		sql &= "WHERE (JimushoID = @JimushoID) "
		sql &= "AND (NaibuID = @NaibuID) "
		' The StartYmd argument is a reference date, not a match on the StartYmd column. A row
		' qualifies when the date lies inside its range. BETWEEN is inclusive, so a date equal to
		' a row's StartYmd or EndYmd also deletes that row. If several rows of one key cover the
		' date, all of them are deleted.
		sql &= "AND @StartYmd BETWEEN StartYmd AND EndYmd "

		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)
		params.Add("@StartYmd", StartYmd)

		' When con is Nothing, the overload without a connection is used. Otherwise the caller's
		' con and trans are passed on as they are.
		If con Is Nothing Then
			Return ExecDelete(sql, params, DataVersion)
		Else
			Return ExecDelete(con, trans, sql, params, DataVersion)
		End If

	End Function

	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の自由見出しを挿入します。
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
		' RowVersion is not listed and LastUpdateTime is set by GETDATE(), so neither value is
		' taken from the DataSet. The SQL text is built once and reused for every row.
		cols.Append("INSERT INTO M_NkyFreeMidashi ")
		cols.Append("   (JimushoID, NaibuID, ")
		cols.Append("FreeMidashiID, StartYmd, EndYmd, FreeMidashiName, LastUpdateUserID, LastUpdateTime) ")
		cols.Append("VALUES    (@JimushoID,  @NaibuID, ")
		cols.Append("@FreeMidashiID,  @StartYmd,  @EndYmd,  @FreeMidashiName, @LastUpdateUserID, GETDATE()) ")

		'パラメータ列
		params.Add("@JimushoID")
		params.Add("@NaibuID")
		params.Add("@FreeMidashiID")
		params.Add("@StartYmd")
		params.Add("@EndYmd")
		params.Add("@FreeMidashiName")
		params.Add("@LastUpdateUserID")

		Dim strSql As String = cols.ToString
		' ndiSum adds up the ExecInsert result of each row. An empty table issues no statement and
		' returns 0, and a missing M_NkyFreeMidashi table makes the loop throw.
		Dim ndiSum As Integer = 0

		'データセット内のデータを登録する
		For Each dr As DataRow In ds.Tables("M_NkyFreeMidashi").Rows
			' Values are copied exactly as they are, including DBNull. A column name the row lacks
			' throws ArgumentException. The same parameter objects are overwritten for each row.
			params("@JimushoID").Value = dr("JimushoID")
			params("@NaibuID").Value = dr("NaibuID")
			params("@FreeMidashiID").Value = dr("FreeMidashiID")
			params("@StartYmd").Value = dr("StartYmd")
			params("@EndYmd").Value = dr("EndYmd")
			params("@FreeMidashiName").Value = dr("FreeMidashiName")
			' The UserID argument replaces any LastUpdateUserID already present in the row. The
			' default "" is stored as an empty string.
			params("@LastUpdateUserID").Value = UserID

			' This check runs for every row, so with con each insert joins the caller's trans.
			If con Is Nothing Then
				ndiSum += ExecInsert(strSql, params, DataVersion)
			Else
				ndiSum += ExecInsert(con, trans, strSql, params, DataVersion)
			End If
		Next
		Return ndiSum
	End Function


	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の自由見出しの履歴を取得します。
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="StartYmd">期間開始日</param>
	''' <param name="con">コネクション</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>取得した自由見出し履歴情報</returns>
	''' <remarks></remarks>
	Public Overloads Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

		Dim params As New ParameterCollection
		Dim cols As New StringBuilder

		' RowVersion is read here but never written by InsertInfo, so its value is left to the
		' database.
		cols.Append("SELECT JimushoID, NaibuID, FreeMidashiID, StartYmd, EndYmd, FreeMidashiName, RowVersion, LastUpdateUserID, LastUpdateTime ")
		cols.Append("FROM  M_NkyFreeMidashi ")
		cols.Append("WHERE (JimushoID = @JimushoID) ")
		cols.Append("AND (NaibuID = @NaibuID) ")
		' The same inclusive range test as DeleteInfo, so this returns exactly the rows that
		' DeleteInfo with the same arguments would remove.
		cols.Append("AND @StartYmd BETWEEN StartYmd AND EndYmd ")

		Dim strSql As String = cols.ToString

		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)
		params.Add("@StartYmd", StartYmd)

		If con Is Nothing Then
			' GetNkyFreeMidashi is passed as a delegate, so ExecSelect can obtain a new typed,
			' case-sensitive DataSet for each call.
			Return ExecSelect(strSql, params, AddressOf GetNkyFreeMidashi, DataVersion)
		Else
			Return ExecSelect(con, trans, strSql, params, AddressOf GetNkyFreeMidashi, DataVersion)
		End If

	End Function

	''' <summary>
	''' データセットID
	''' </summary>
	''' <value>データセットID</value>
	''' <returns>データセットID</returns>
	''' <remarks></remarks>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
		Get
			' This id is shared with NkyFreeMidashiDac, and both classes build
			' Nky.Data.NkyFreeMidashiData.
			Return "NkyFreeMidashiData"
		End Get
	End Property

	''' <summary>
	''' 対象のスキームを含む、空のデータセットを返します
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetNkyFreeMidashi() As System.Data.DataSet
		Dim data As New Nky.Data.NkyFreeMidashiData
		' Makes string comparisons in this DataSet's tables distinguish case.
		data.CaseSensitive = True
		Return data
	End Function

End Class
