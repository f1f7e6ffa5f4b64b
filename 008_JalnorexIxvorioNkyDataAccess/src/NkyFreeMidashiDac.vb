' Reads, deletes and inserts the free heading rows of M_NkyFreeMidashi for one JimushoID/NaibuID
' pair through the DacBase helpers, and exposes them via INkyDac. SelectInfo and DeleteInfo key on
' that pair alone, so they touch every period row the pair has. InsertInfo writes whatever rows
' the caller's DataSet holds in that table. Each method runs without a caller connection when con
' is Nothing, and otherwise on the caller's con and trans, so DeleteInfo and InsertInfo can share
' one transaction.
Option Strict On
Option Explicit On

Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("11.0.0")>
Public Class NkyFreeMidashiDac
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
			' This is the same id that NkyFreeMidashiHistoryDac returns, because both classes
			' build the typed Nky.Data.NkyFreeMidashiData.
			Return "NkyFreeMidashiData"
		End Get
	End Property


	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の自由見出しを取得します。
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="con">コネクション</param>
	''' <param name="trans">トランザクション</param>
	''' <returns>取得した自由見出し情報</returns>
	''' <remarks></remarks>
	Public Overloads Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

		Dim params As New ParameterCollection
		Dim sql As New StringBuilder

		sql.Append("SELECT JimushoID ")
		sql.Append("      ,NaibuID ")
		sql.Append("      ,FreeMidashiID ")
		sql.Append("      ,StartYmd ")
		sql.Append("      ,EndYmd ")
		sql.Append("      ,FreeMidashiName ")
		sql.Append("      ,RowVersion ")
		sql.Append("      ,LastUpdateUserID ")
		sql.Append("      ,LastUpdateTime ")
		sql.Append("  FROM M_NkyFreeMidashi ")
		' There is no date filter here, so every period row of the key is returned. The history
		' DAC instead keeps only the rows whose StartYmd–EndYmd range covers a given date.
		sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

		Dim strSql As String = sql.ToString

		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)

		' When con is Nothing, the DacBase overload without a connection is used. Otherwise the
		' caller's con and trans are passed through unchanged, and trans is passed even when it is
		' Nothing.
		If con Is Nothing Then
			' ExecSelect receives GeDBTableInfo as a delegate rather than a DataSet, so a new
			' typed DataSet can be built for each call.
			Return ExecSelect(strSql, params, AddressOf GeDBTableInfo, DataVersion)
		Else
			Return ExecSelect(con, trans, strSql, params, AddressOf GeDBTableInfo, DataVersion)
		End If

	End Function

	''' <summary>
	''' 対象のスキームを含む、空のデータセットを返します
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GeDBTableInfo() As System.Data.DataSet
		Dim data As New Nky.Data.NkyFreeMidashiData
		' Makes string comparisons in this DataSet's tables, such as Select, Find and unique
		' constraints, distinguish case.
		data.CaseSensitive = True
		Return data
	End Function


	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の自由見出しを削除します。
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

		Dim sql As New StringBuilder
		sql.Append("DELETE FROM M_NkyFreeMidashi ")
		sql.Append("      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

		Dim strSql As String = sql.ToString

		params.Add("@JimushoID")
		params.Add("@NaibuID")

		' ndiSum starts at 0 and receives exactly one ExecDelete result, so the method returns
		' that single result.
		Dim ndiSum As Integer = 0
		params("@JimushoID").Value = JimushoID
		params("@NaibuID").Value = NaibuID

		If con Is Nothing Then
			ndiSum += ExecDelete(strSql, params, DataVersion)
		Else
			ndiSum += ExecDelete(con, trans, strSql, params, DataVersion)
		End If

		Return ndiSum

	End Function

	''' <summary>
	''' パラメータで渡されたキーを条件に、対象の自由見出しを挿入します。
	''' </summary>
	''' <param name="ds">挿入更新対象の内容を含んだデータセット</param>
	''' <param name="con">コネクション。未指定なら新たに生成</param>
	''' <param name="trans">トランザクション</param>
	''' <param name="dataVersion">データのバージョン</param>
	''' <param name="userId">ユーザーID</param>
	''' <returns>影響があったデータの件数</returns>
	''' <remarks></remarks>
	Public Overloads Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

		Dim dr As DataRow
		' The audit columns are stamped on the caller's own rows before inserting, so the passed
		' DataSet is changed even if the insert later fails. If the DataSet has no
		' M_NkyFreeMidashi table, Tables(...) returns Nothing and this loop throws.
		For Each dr In ds.Tables("M_NkyFreeMidashi").Rows
			dr("LastUpdateUserID") = userId
			' The time comes from the client clock and is read once per row, so rows in one call
			' can carry slightly different times. The other DACs here use the server's GETDATE()
			' instead. The default userId "" is written as an empty string, not NULL.
			dr("LastUpdateTime") = DateTime.Now
		Next

		If con Is Nothing Then	'トランザクション制御しない場合
			' No SQL text is written for the insert. ExecInsert receives the DataSet together with
			' the source and target table names.
			Return MyBase.ExecInsert(ds, "M_NkyFreeMidashi", "M_NkyFreeMidashi", dataVersion)
		Else	'トランザクション制御する場合
			Return MyBase.ExecInsert(ds, "M_NkyFreeMidashi", "M_NkyFreeMidashi", con, trans, dataVersion)
		End If
	End Function

End Class
