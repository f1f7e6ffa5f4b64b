' Reads, inserts, updates and deletes rows of the T_NkyKyuyoMeisaiSonota table, always filtered by
' JimushoID and NaibuID and in some methods narrowed further by Tsuki, KanriID and KoyouKbnID.
' Every method builds a parameterised SQL string, fills a DacBase.ParameterCollection and passes
' both to the inherited ExecSelect, ExecInsert or ExecDelete helpers. Each method takes an
' optional connection and transaction. When con is Nothing, the overload without them is called.
' Otherwise the caller's con and trans are passed through, so several calls can share one
' transaction. Selects read into the typed dataset supplied by GeDBTableInfo, and writes return
' the summed counts reported by the helpers.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("1.0.23")>
Public Class NkyKyuyoMeisaiSonotaDac
	Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
	Implements INkyDac
	Implements INkyShainMeisaiDeleteDac

	''' <summary>
	''' Reports the dataset this class works with as the bare type name of NkyKyuyoMeisaiSonotaData,
	''' without its namespace, as INkyDac requires.
	''' </summary>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetID
		Get
			Return GetType(NkyKyuyoMeisaiSonotaData).Name
		End Get
	End Property

	''' <summary>
	''' 給与明細その他取得Select文
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <returns>給与明細データセット</returns>
	''' <remarks>取得結果を返す</remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

		' Returns every row for one JimushoID and NaibuID pair, across all Tsuki, Kai and KanriID
		' values.
		Dim prmList As New DacBase.ParameterCollection
		Dim sql As New System.Text.StringBuilder

		sql.Append("SELECT JimushoID ")
		sql.Append("      ,NaibuID ")
		sql.Append("      ,Tsuki ")
		sql.Append("      ,Kai ")
		sql.Append("      ,KanriID ")
		sql.Append("      ,KoyouKbnID ")
		sql.Append("      ,KoumokuLayoutID ")
		sql.Append("      ,KoumokuKbn ")
		sql.Append("      ,KoumokuID ")
		sql.Append("      ,KoumokuDisplayName ")
		sql.Append("      ,KoumokuSetteichi ")
		sql.Append("      ,KoumokuSetteichiKbn ")
		sql.Append("      ,KoumokuZokuseiCode ")
		sql.Append("      ,TitlePrintKbn ")
		sql.Append("      ,RowVersion ")
		sql.Append("      ,LastUpdateUserID ")
		sql.Append("      ,LastUpdateTime ")
		sql.Append("  FROM T_NkyKyuyoMeisaiSonota ")
		sql.Append("  WHERE JimushoID = @JimushoID ")
		sql.Append("  AND NaibuID = @NaibuID ")

		'SQL発行
		Dim sqlstr As String = sql.ToString
		' Values are bound as parameters rather than concatenated into the text, so the SQL string
		' is the same on every call.
		prmList.Add("@JimushoID", JimushoID)
		prmList.Add("@NaibuID", NaibuID)
		' With no caller connection, ExecSelect uses its own. With one, trans goes along too, so
		' the read sees rows written earlier in that same transaction.
		If con Is Nothing Then
			' GeDBTableInfo is passed as a delegate rather than called here, so ExecSelect itself
			' obtains the typed dataset the result is read into.
			Return ExecSelect(sqlstr, prmList, AddressOf GeDBTableInfo, DataVersion)
		Else
			Return ExecSelect(con, trans, sqlstr, prmList, AddressOf GeDBTableInfo, DataVersion)
		End If

	End Function

	''' <summary>
	''' 給与明細その他取得Select文
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="KanriID">管理ID</param>
	''' <param name="Tsuki">月</param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <returns>給与明細データセット</returns>
	''' <remarks>取得結果を返す</remarks>
	Public Function SelectInfo2(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KanriID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As DataSet

		' Tsuki comes before KanriID in the signature, and both are Integer. Swapping them at a
		' call site still compiles but matches different rows.
		Dim prmList As New DacBase.ParameterCollection
		Dim sql As New System.Text.StringBuilder

		sql.Append("SELECT JimushoID ")
		sql.Append("      ,NaibuID ")
		sql.Append("      ,Tsuki ")
		sql.Append("      ,Kai ")
		sql.Append("      ,KanriID ")
		sql.Append("      ,KoyouKbnID ")
		sql.Append("      ,KoumokuLayoutID ")
		sql.Append("      ,KoumokuKbn ")
		sql.Append("      ,KoumokuID ")
		sql.Append("      ,KoumokuDisplayName ")
		sql.Append("      ,KoumokuSetteichi ")
		sql.Append("      ,KoumokuSetteichiKbn ")
		sql.Append("      ,KoumokuZokuseiCode ")
		sql.Append("      ,TitlePrintKbn ")
		sql.Append("      ,RowVersion ")
		sql.Append("      ,LastUpdateUserID ")
		sql.Append("      ,LastUpdateTime ")
		sql.Append("  FROM T_NkyKyuyoMeisaiSonota ")
		sql.Append("  WHERE JimushoID = @JimushoID ")
		sql.Append("  AND NaibuID = @NaibuID ")
		sql.Append("  AND Tsuki = @Tsuki ")
		sql.Append("  AND KanriID = @KanriID ")

		'SQL発行
		Dim sqlstr As String = sql.ToString
		prmList.Add("@JimushoID", JimushoID)
		prmList.Add("@NaibuID", NaibuID)
		prmList.Add("@Tsuki", Tsuki)
		prmList.Add("@KanriID", KanriID)
		If con Is Nothing Then
			Return ExecSelect(sqlstr, prmList, AddressOf GeDBTableInfo, DataVersion)
		Else
			Return ExecSelect(con, trans, sqlstr, prmList, AddressOf GeDBTableInfo, DataVersion)
		End If

	End Function

	''' <summary>
	''' 給与明細その他取得Select文
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="KanriID">管理ID（カンマ区切り）</param>
	''' <param name="Tsuki">月</param>
	''' <param name="KoyouKbnID">雇用区分ID </param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <returns>給与明細データセット</returns>
	''' <remarks>取得結果を返す</remarks>
	Public Function SelectInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As DataSet

		Dim prmList As New DacBase.ParameterCollection
		Dim sql As New System.Text.StringBuilder
		' Starts empty so that, when KanriID is empty, the binding loop below adds no KanriID
		' parameters, in step with the omitted IN clause.
		Dim kanriIDs As String() = New String() {}

		sql.Append("SELECT JimushoID ")
		sql.Append("      ,NaibuID ")
		sql.Append("      ,Tsuki ")
		sql.Append("      ,Kai ")
		sql.Append("      ,KanriID ")
		sql.Append("      ,KoyouKbnID ")
		sql.Append("      ,KoumokuLayoutID ")
		sql.Append("      ,KoumokuKbn ")
		sql.Append("      ,KoumokuID ")
		sql.Append("      ,KoumokuDisplayName ")
		sql.Append("      ,KoumokuSetteichi ")
		sql.Append("      ,KoumokuSetteichiKbn ")
		sql.Append("      ,KoumokuZokuseiCode ")
		sql.Append("      ,TitlePrintKbn ")
		sql.Append("      ,RowVersion ")
		sql.Append("      ,LastUpdateUserID ")
		sql.Append("      ,LastUpdateTime ")
		sql.Append("  FROM T_NkyKyuyoMeisaiSonota ")
		sql.Append("  WHERE JimushoID = @JimushoID ")
		sql.Append("  AND NaibuID = @NaibuID ")
		sql.Append("  AND Tsuki = @Tsuki ")
		sql.Append("  AND KoyouKbnID = @KoyouKbnID ")
		' KanriID must not be Nothing, because its Length is read. An empty string drops the
		' KanriID filter entirely and returns every KanriID for that month and KoyouKbnID.
		If KanriID.Length > 0 Then
			' Example: "3, 5" splits into "3" and " 5", producing AND KanriID in (
			' @KanriID0,@KanriID1 ), with the values "3" and "5" bound after the Trim below.
			kanriIDs = KanriID.Split(","c)
			sql.Append("  AND KanriID in ( ")
			' Each ID gets its own numbered placeholder so it stays a parameter. The numbering
			' must match the names added in the binding loop further down.
			For idx As Integer = 0 To kanriIDs.Length - 1
				If idx > 0 Then
					sql.Append(",")
				End If
				sql.Append("@KanriID").Append(idx)
			Next
			sql.Append(" )")
		End If

		'SQL発行
		Dim sqlstr As String = sql.ToString
		prmList.Add("@JimushoID", JimushoID)
		prmList.Add("@NaibuID", NaibuID)
		prmList.Add("@Tsuki", Tsuki)
		prmList.Add("@KoyouKbnID", KoyouKbnID)
		For idx As Integer = 0 To kanriIDs.Length - 1
			' Trim removes spaces left around the commas by the split. The IDs are bound as
			' strings, whatever type the column has.
			prmList.Add("@KanriID" & idx, kanriIDs(idx).Trim())
		Next
		If con Is Nothing Then
			Return ExecSelect(sqlstr, prmList, AddressOf GeDBTableInfo, DataVersion)
		Else
			Return ExecSelect(con, trans, sqlstr, prmList, AddressOf GeDBTableInfo, DataVersion)
		End If

	End Function

	''' <summary>
	''' テーブルスヘーマ取得
	''' </summary>
	''' <returns>給与明細データセット</returns>
	Private Function GeDBTableInfo() As DataSet

		' A new instance is built on each call, so results from separate selects never share a
		' dataset.
		Dim ds As New NkyKyuyoMeisaiSonotaData
		' Makes string comparisons inside the dataset, such as DataTable.Select filters and
		' sorting, distinguish upper and lower case.
		ds.CaseSensitive = True

		Return ds

	End Function

	''' <summary>
	''' 給与明細その他追加処理
	''' </summary>
	''' <param name="ds">給与明細データセット</param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <param name="UserID">省略可、ログインユーザーID</param>
	''' <returns>追加件数</returns>
	Public Function InsertInfo(ByVal ds As DataSet, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0, _
		Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

		Dim count As Integer
		Dim sql As New System.Text.StringBuilder
		Dim prmList As New DacBase.ParameterCollection

		' RowVersion is not written by this statement. LastUpdateTime takes the server's GETDATE()
		' instead of any value held in the row.
		sql.Append("INSERT INTO T_NkyKyuyoMeisaiSonota ")
		sql.Append("           (JimushoID ")
		sql.Append("           ,NaibuID ")
		sql.Append("           ,Tsuki ")
		sql.Append("           ,Kai ")
		sql.Append("           ,KanriID ")
		sql.Append("           ,KoyouKbnID ")
		sql.Append("           ,KoumokuLayoutID ")
		sql.Append("           ,KoumokuKbn ")
		sql.Append("           ,KoumokuID ")
		sql.Append("           ,KoumokuDisplayName ")
		sql.Append("           ,KoumokuSetteichi ")
		sql.Append("           ,KoumokuSetteichiKbn ")
		sql.Append("           ,KoumokuZokuseiCode ")
		sql.Append("           ,TitlePrintKbn ")
		sql.Append("           ,LastUpdateUserID ")
		sql.Append("           ,LastUpdateTime) ")
		sql.Append("     VALUES ")
		sql.Append("           (@JimushoID ")
		sql.Append("           ,@NaibuID ")
		sql.Append("           ,@Tsuki ")
		sql.Append("           ,@Kai ")
		sql.Append("           ,@KanriID ")
		sql.Append("           ,@KoyouKbnID ")
		sql.Append("           ,@KoumokuLayoutID ")
		sql.Append("           ,@KoumokuKbn ")
		sql.Append("           ,@KoumokuID ")
		sql.Append("           ,@KoumokuDisplayName ")
		sql.Append("           ,@KoumokuSetteichi ")
		sql.Append("           ,@KoumokuSetteichiKbn ")
		sql.Append("           ,@KoumokuZokuseiCode ")
		sql.Append("           ,@TitlePrintKbn ")
		sql.Append("           ,@LastUpdateUserID ")
		sql.Append("           ,GETDATE()) ")

		Dim sqlstr As String = sql.ToString

		' Parameters are declared once by name, and only their values change per row, so the same
		' SQL text serves every insert.
		prmList.Add("@JimushoID")
		prmList.Add("@NaibuID")
		prmList.Add("@Tsuki")
		prmList.Add("@Kai")
		prmList.Add("@KanriID")
		prmList.Add("@KoyouKbnID")
		prmList.Add("@KoumokuLayoutID")
		prmList.Add("@KoumokuKbn")
		prmList.Add("@KoumokuID")
		prmList.Add("@KoumokuDisplayName")
		prmList.Add("@KoumokuSetteichi")
		prmList.Add("@KoumokuSetteichiKbn")
		prmList.Add("@KoumokuZokuseiCode")
		prmList.Add("@TitlePrintKbn")
		prmList.Add("@LastUpdateUserID")

		count = 0

		' Issues one INSERT per row in table order, for every row regardless of RowState. If ds
		' has no table of this name, the lookup returns Nothing and reading Rows throws.
		For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiSonota").Rows

			prmList("@JimushoID").Value = dr("JimushoID")
			prmList("@NaibuID").Value = dr("NaibuID")
			prmList("@Tsuki").Value = dr("Tsuki")
			prmList("@Kai").Value = dr("Kai")
			prmList("@KanriID").Value = dr("KanriID")
			prmList("@KoyouKbnID").Value = dr("KoyouKbnID")
			prmList("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
			prmList("@KoumokuKbn").Value = dr("KoumokuKbn")
			prmList("@KoumokuID").Value = dr("KoumokuID")
			prmList("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
			prmList("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
			prmList("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
			prmList("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
			prmList("@TitlePrintKbn").Value = dr("TitlePrintKbn")
			' UserID comes from the argument, not from the row, so every row inserted by this call
			' carries the same user.
			prmList("@LastUpdateUserID").Value = UserID

			' Each row is a separate ExecInsert call. Grouping the rows into one transaction
			' depends on the con and trans the caller supplies.
			If con Is Nothing Then
				count += ExecInsert(sqlstr, prmList, DataVersion)
			Else
				count += ExecInsert(con, trans, sqlstr, prmList, DataVersion)
			End If

		Next

		' The sum of the per-row counts, which is zero when the table has no rows.
		Return count

	End Function

	''' <summary>
	''' 給与明細その他追加処理
	''' </summary>
	''' <param name="ds">給与明細データセット</param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <param name="UserID">省略可、ログインユーザーID</param>
	''' <returns>追加件数</returns>
	Public Function InsertInfo2(ByVal ds As DataSet, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0, _
		Optional UserID As String = "") As Integer

		' Unlike InsertInfo, this modifies the caller's rows in place. The audit columns are
		' overwritten before the whole dataset is handed to ExecInsert in a single call.
		Dim dt As DataTable = ds.Tables("T_NkyKyuyoMeisaiSonota")
		For Each dr As DataRow In dt.Rows
			dr("LastUpdateUserID") = UserID
			' The timestamp is the client's DateTime.Now, whereas InsertInfo and UpdateInfo use
			' the server's GETDATE(), so the two paths read different clocks.
			dr("LastUpdateTime") = DateTime.Now

		Next

		If con Is Nothing Then
			' ExecInsert receives the table name twice, and here both are T_NkyKyuyoMeisaiSonota.
			' That must also be the DataTable's name in ds, since the loop above looked the table
			' up by it.
			Return ExecInsert(ds, "T_NkyKyuyoMeisaiSonota", "T_NkyKyuyoMeisaiSonota", DataVersion)
		Else
			Return ExecInsert(ds, "T_NkyKyuyoMeisaiSonota", "T_NkyKyuyoMeisaiSonota", con, trans, DataVersion)
		End If

	End Function

	''' <summary>
	''' 給与明細その他削除処理
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <returns>削除件数</returns>
	''' <remarks>引数で指定された給与明細その他を削除する</remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

		' Removes all rows for the JimushoID and NaibuID pair across every month and KanriID. This
		' is the overload that callers reach through INkyDac.
		Dim count As Integer
		Dim prmList As New DacBase.ParameterCollection
		Dim sqlstr As String = ""

		sqlstr &= "DELETE FROM T_NkyKyuyoMeisaiSonota "
		sqlstr &= "  WHERE JimushoID = @JimushoID "
		sqlstr &= "  AND NaibuID = @NaibuID "

		'パラメータ設定
		prmList.Add("@JimushoID")
		prmList.Add("@NaibuID")

		'削除処理
		count = 0
		' Parameters are declared first and then given values, the same pattern the per-row loops
		' use. Here there is only one execution.
		prmList("@JimushoID").Value = JimushoID
		prmList("@NaibuID").Value = NaibuID

		If con Is Nothing Then
			count += ExecDelete(sqlstr, prmList, DataVersion)
		Else
			count += ExecDelete(con, trans, sqlstr, prmList, DataVersion)
		End If

		' count starts at zero and receives a single ExecDelete result, so it is exactly what
		' ExecDelete reported.
		Return count

	End Function

	''' <summary>
	''' 給与明細その他削除処理
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="KanriID">管理ID</param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <returns>削除件数</returns>
	''' <remarks>引数で指定された給与明細その他を削除する</remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo

		' Works like the two-key delete but is limited to one KanriID. This overload satisfies
		' INkyShainMeisaiDeleteDac, and VB selects it over the other by the extra Integer argument
		' before the optional ones.
		Dim count As Integer
		Dim prmList As New DacBase.ParameterCollection
		Dim sqlstr As String = ""

		sqlstr &= "DELETE FROM T_NkyKyuyoMeisaiSonota "
		sqlstr &= "  WHERE JimushoID = @JimushoID "
		sqlstr &= "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

		'パラメータ設定
		prmList.Add("@JimushoID")
		prmList.Add("@NaibuID")
		prmList.Add("@KanriID")

		'削除処理
		count = 0
		prmList("@JimushoID").Value = JimushoID
		prmList("@NaibuID").Value = NaibuID
		prmList("@KanriID").Value = KanriID

		If con Is Nothing Then
			count += ExecDelete(sqlstr, prmList, DataVersion)
		Else
			count += ExecDelete(con, trans, sqlstr, prmList, DataVersion)
		End If

		Return count

	End Function

	''' <summary>
	''' 給与明細その他削除処理
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="KanriID">管理ID（カンマ区切り）</param>
	''' <param name="Tsuki">月</param>
	''' <param name="KoyouKbnID">雇用区分ID </param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <returns>削除件数</returns>
	''' <remarks>引数で指定された給与明細その他を削除する</remarks>
	Public Function DeleteInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As Integer

		' Uses the same filter as SelectInfo3, so calling SelectInfo3 with identical arguments
		' shows exactly the rows this would remove.
		Dim count As Integer
		Dim prmList As New DacBase.ParameterCollection
		Dim sqlstr As String = ""
		Dim kanriIDs As String() = New String() {}

		sqlstr &= "DELETE FROM T_NkyKyuyoMeisaiSonota "
		sqlstr &= "  WHERE JimushoID = @JimushoID "
		sqlstr &= "  AND NaibuID = @NaibuID AND Tsuki =@Tsuki AND KoyouKbnID = @KoyouKbnID"
		' An empty KanriID omits the IN clause, so every row for that JimushoID, NaibuID, Tsuki
		' and KoyouKbnID is deleted. A Nothing KanriID throws when Length is read.
		If KanriID.Length > 0 Then
			kanriIDs = KanriID.Split(","c)
			sqlstr &= "  AND KanriID in ( "
			' Example: "7,8,9" appends AND KanriID in ( @KanriID0,@KanriID1,@KanriID2 ), and the
			' loops below declare and bind those same three names.
			For idx As Integer = 0 To kanriIDs.Length - 1
				If idx > 0 Then
					sqlstr &= ","
				End If
				sqlstr &= "@KanriID" & idx
			Next
			sqlstr &= " )"
		End If

		'パラメータ設定
		prmList.Add("@JimushoID")
		prmList.Add("@NaibuID")
		prmList.Add("@Tsuki")
		prmList.Add("@KoyouKbnID")
		' These names must be built with the same index scheme as the SQL text above. Otherwise
		' the statement refers to parameters that were never declared.
		For idx As Integer = 0 To kanriIDs.Length - 1
			prmList.Add("@KanriID" & idx)
		Next

		'削除処理
		count = 0
		prmList("@JimushoID").Value = JimushoID
		prmList("@NaibuID").Value = NaibuID
		prmList("@Tsuki").Value = Tsuki
		prmList("@KoyouKbnID").Value = KoyouKbnID
		For idx As Integer = 0 To kanriIDs.Length - 1
			' Trim removes spaces around each comma-separated ID before binding. The values are
			' bound as strings.
			prmList("@KanriID" & idx).Value = kanriIDs(idx).Trim()
		Next

		If con Is Nothing Then
			count += ExecDelete(sqlstr, prmList, DataVersion)
		Else
			count += ExecDelete(con, trans, sqlstr, prmList, DataVersion)
		End If

		Return count

	End Function

	''' <summary>
	''' 給与明細その他更新処理
	''' </summary>
	''' <param name="ds">給与明細データセット</param>
	''' <param name="con">省略可、コネクション</param>
	''' <param name="trans">省略可、トランザクション</param>
	''' <param name="DataVersion">省略可、データのバージョン</param>
	''' <param name="UserID">省略可、ログインユーザーID</param>
	''' <returns>更新件数</returns>
	Public Function UpdateInfo(ByVal ds As DataSet, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, _
		Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0, _
		Optional ByVal UserID As String = "") As Integer

		Dim count As Integer
		Dim sql As New System.Text.StringBuilder
		Dim prmList As New DacBase.ParameterCollection

		' Matches each row by seven columns, JimushoID through KoumokuLayoutID, and overwrites
		' only the remaining Koumoku columns, TitlePrintKbn and the audit columns. The matching
		' columns themselves are never changed by this method.
		sql.Append("UPDATE T_NkyKyuyoMeisaiSonota ")
		sql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
		sql.Append("           ,KoumokuID = @KoumokuID ")
		sql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
		sql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
		sql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
		sql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
		sql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
		sql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
		sql.Append("           ,LastUpdateTime = GETDATE() ")
		sql.Append("  WHERE JimushoID = @JimushoID ")
		sql.Append("        AND NaibuID = @NaibuID ")
		sql.Append("        AND Tsuki = @Tsuki ")
		sql.Append("        AND Kai = @Kai ")
		sql.Append("        AND KanriID = @KanriID ")
		sql.Append("        AND KoyouKbnID = @KoyouKbnID ")
		sql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

		Dim sqlstr As String = sql.ToString

		' Every column used in the SET and WHERE clauses is declared once here, and the loop below
		' only reassigns the values per row.
		prmList.Add("@JimushoID")
		prmList.Add("@NaibuID")
		prmList.Add("@Tsuki")
		prmList.Add("@Kai")
		prmList.Add("@KanriID")
		prmList.Add("@KoyouKbnID")
		prmList.Add("@KoumokuLayoutID")
		prmList.Add("@KoumokuKbn")
		prmList.Add("@KoumokuID")
		prmList.Add("@KoumokuDisplayName")
		prmList.Add("@KoumokuSetteichi")
		prmList.Add("@KoumokuSetteichiKbn")
		prmList.Add("@KoumokuZokuseiCode")
		prmList.Add("@TitlePrintKbn")
		prmList.Add("@LastUpdateUserID")

		count = 0

		' Every row in the table is sent. A row whose seven matching values fit no stored row
		' changes nothing, and if several stored rows match, all of them are updated.
		For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiSonota").Rows

			prmList("@JimushoID").Value = dr("JimushoID")
			prmList("@NaibuID").Value = dr("NaibuID")
			prmList("@Tsuki").Value = dr("Tsuki")
			prmList("@Kai").Value = dr("Kai")
			prmList("@KanriID").Value = dr("KanriID")
			prmList("@KoyouKbnID").Value = dr("KoyouKbnID")
			prmList("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
			prmList("@KoumokuKbn").Value = dr("KoumokuKbn")
			prmList("@KoumokuID").Value = dr("KoumokuID")
			prmList("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
			prmList("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
			prmList("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
			prmList("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
			prmList("@TitlePrintKbn").Value = dr("TitlePrintKbn")
			' As in InsertInfo, the user comes from the argument rather than the row, and
			' LastUpdateTime is set by the server's GETDATE().
			prmList("@LastUpdateUserID").Value = UserID

			If con Is Nothing Then
				' The UPDATE text is executed through ExecInsert, and the returned counts are
				' summed as in InsertInfo.
				count += ExecInsert(sqlstr, prmList, DataVersion)
			Else
				count += ExecInsert(con, trans, sqlstr, prmList, DataVersion)
			End If

		Next

		Return count

	End Function

End Class
