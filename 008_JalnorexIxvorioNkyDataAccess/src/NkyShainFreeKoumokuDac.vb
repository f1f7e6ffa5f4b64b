' Implements INkyDac for M_NkyShainFreeKoumoku, the free item rows of every KanriID under one
' office ID and internal ID. SelectInfo reads all columns, including RowVersion, into an
' NkyShainFreeKoumokuData set. InsertInfo writes the rows of the data set's M_NkyShainFreeKoumoku
' table one INSERT at a time. DeleteInfo removes every row for the office and internal ID. Each
' method uses the caller's connection and transaction when one is passed, else runs on its own. A
' delete followed by an insert on one transaction replaces a whole employee set.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員フリー項目（共通）DACクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShainFreeKoumokuDac
	Inherits DacBase
	Implements INkyDac

#Region "【プロパティ】"
	''' <summary>
	''' テーブル定義ID
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
		Get
			' This ID matches the typed data set built by GetNkyShainFreeKoumoku. Callers use it
			' to find the target set inside a result object.
			TypeDataSetId = "NkyShainFreeKoumokuData"
		End Get
	End Property
#End Region

#Region "【データ取得メソッド】"
	''' <summary>
	''' データ検索メソッド
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function SelectInfo( _
	 ByVal JimushoID As String, _
	 ByVal NaibuID As Integer, _
	 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
	 Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
	 Optional ByVal DataVersion As Integer = 0 _
	 ) As DataSet Implements INkyDac.SelectInfo

		' Both filter values are bound as named parameters.
		Dim params As New ParameterCollection
		Dim sb As New StringBuilder

		sb.Append("SELECT JimushoID ")
		sb.Append("      ,NaibuID ")
		sb.Append("      ,KanriID ")
		sb.Append("      ,FreeMidashiID ")
		sb.Append("      ,StartYmd ")
		sb.Append("      ,EndYmd ")
		sb.Append("      ,FreeKoumokuCode ")
		sb.Append("      ,FreeKoumokuID ")
		sb.Append("      ,RowVersion ")
		sb.Append("      ,LastUpdateUserID ")
		sb.Append("      ,LastUpdateTime ")
		sb.Append("  FROM M_NkyShainFreeKoumoku ")
		' KanriID is not filtered, so rows for every KanriID of the pair are returned.
		sb.Append("  WHERE JimushoID = @JimushoID ")
		sb.Append("     AND NaibuID = @NaibuID ")

		Dim sql As String = sb.ToString()

		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)

		' Without a connection the query runs on its own. With one, it runs on the caller's
		' transaction.
		If con Is Nothing Then
			'コネクションの指定なし→トランザクションもない
			SelectInfo = ExecSelect(sql, params, AddressOf GetNkyShainFreeKoumoku, DataVersion)
		Else
			SelectInfo = ExecSelect(con, trans, sql, params, AddressOf GetNkyShainFreeKoumoku, DataVersion)
		End If

	End Function
	''' <summary>
	''' データソースを取得する
	''' </summary>
	''' <returns>データソース</returns>
	''' <remarks></remarks>
	Private Function GetNkyShainFreeKoumoku() As DataSet
		' The typed data set receives the rows; CaseSensitive makes string comparisons inside the
		' DataSet case-sensitive.
		GetNkyShainFreeKoumoku = New NkyShainFreeKoumokuData
		GetNkyShainFreeKoumoku.CaseSensitive = True
	End Function
#End Region

#Region "【データ更新メソッド】"
	''' <summary>
	''' データ挿入メソッド
	''' </summary>
	Public Function InsertInfo( _
		 ByVal ds As DataSet, _
		 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		 Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		 Optional ByVal DataVersion As Integer = 0, _
		 Optional ByVal UserId As String = "" _
	 ) As Integer Implements INkyDac.InsertInfo
		' One parameter collection and one SQL string are reused for every row.
		Dim params As New ParameterCollection
		Dim selectsql As StringBuilder

		selectsql = New StringBuilder
		selectsql.Append("INSERT INTO M_NkyShainFreeKoumoku ")
		selectsql.Append("           (JimushoID ")
		selectsql.Append("           ,NaibuID ")
		selectsql.Append("           ,KanriID ")
		selectsql.Append("           ,FreeMidashiID ")
		selectsql.Append("           ,StartYmd ")
		selectsql.Append("           ,EndYmd ")
		selectsql.Append("           ,FreeKoumokuCode ")
		selectsql.Append("           ,FreeKoumokuID ")
		selectsql.Append("           ,LastUpdateUserID ")
		selectsql.Append("           ,LastUpdateTime) ")
		selectsql.Append("     VALUES ")
		selectsql.Append("           (@JimushoID ")
		selectsql.Append("           ,@NaibuID ")
		selectsql.Append("           ,@KanriID ")
		selectsql.Append("           ,@FreeMidashiID ")
		selectsql.Append("           ,@StartYmd ")
		selectsql.Append("           ,@EndYmd ")
		selectsql.Append("           ,@FreeKoumokuCode ")
		selectsql.Append("           ,@FreeKoumokuID ")
		selectsql.Append("           ,@LastUpdateUserID ")
		' LastUpdateTime comes from the database server clock, not from the row. RowVersion is not
		' in the column list.
		selectsql.Append("           ,GETDATE())")
		Dim Sql As String = selectsql.ToString
		'パラメータの設定
		params.Add("@JimushoID")
		params.Add("@NaibuID")
		params.Add("@KanriID")
		params.Add("@FreeMidashiID")
		params.Add("@StartYmd")
		params.Add("@EndYmd")
		params.Add("@FreeKoumokuCode")
		params.Add("@FreeKoumokuID")
		params.Add("@LastUpdateUserID")

		' The return value starts at 0. It stays 0 when the table has no rows and no SQL runs.
		InsertInfo = 0

		' The data set must contain a table named M_NkyShainFreeKoumoku. Rows are inserted in
		' table order.
		For Each row As DataRow In ds.Tables("M_NkyShainFreeKoumoku").Rows
			' Column values are copied as they are, so a DBNull in the row is sent as NULL.
			params.Items("@JimushoID").Value = row("JimushoID")
			params.Items("@NaibuID").Value = row("NaibuID")
			params.Items("@KanriID").Value = row("KanriID")
			params.Items("@FreeMidashiID").Value = row("FreeMidashiID")
			params.Items("@StartYmd").Value = row("StartYmd")
			params.Items("@EndYmd").Value = row("EndYmd")
			params.Items("@FreeKoumokuCode").Value = row("FreeKoumokuCode")
			params.Items("@FreeKoumokuID").Value = row("FreeKoumokuID")
			' The same UserId stamps every inserted row. It defaults to an empty string.
			params.Items("@LastUpdateUserID").Value = UserId

			If con Is Nothing Then
				' The counts returned by each ExecInsert are summed, giving the total rows
				' inserted.
				InsertInfo = InsertInfo + ExecInsert(Sql, params, DataVersion)
			Else
				InsertInfo = InsertInfo + ExecInsert(con, trans, Sql, params, DataVersion)
			End If
		Next
	End Function

	''' <summary>
	''' データ削除メソッド（引数：事業所ID，内部ID）
	''' </summary>
	Public Function DeleteInfo( _
		ByVal JimushoID As String, _
		ByVal NaibuID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0 _
	) As Integer Implements INkyDac.DeleteInfo
		Dim params As New ParameterCollection
		Dim Sql As String = ""
		Sql = Sql & "DELETE FROM M_NkyShainFreeKoumoku "
		' Every row of the pair is deleted, whatever its KanriID or period.
		Sql = Sql & "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"
		params.Add("@JimushoID", JimushoID)
		params.Add("@NaibuID", NaibuID)

		' The return value is the count from ExecDelete. Passing the same connection and
		' transaction as InsertInfo keeps a delete-then-insert atomic.
		If con Is Nothing Then
			DeleteInfo = ExecDelete(Sql, params, DataVersion)
		Else
			DeleteInfo = ExecDelete(con, trans, Sql, params, DataVersion)
		End If

	End Function

#End Region
End Class
