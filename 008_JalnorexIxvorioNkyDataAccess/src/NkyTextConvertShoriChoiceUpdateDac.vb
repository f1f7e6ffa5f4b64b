' Builds and runs one parameterized SQL Server UPDATE for each row of a text-import update table,
' where each row names a target table and column and one employee by office ID, internal ID and
' KanriID. Only records whose EndYmd is on or after the business date are touched. UpdateInfo
' assembles each statement. For most rows it asks CreateRelationItemSet for extra "Kbn" flag
' assignments and CreateJoin for the join that ties the target table to M_NkyShainInfo; both add
' their parameters to the same per-row collection, which UpdateInfo then completes with the shared
' ones. A job-title name is handled separately: the name is looked up in M_NkyYakushoku and the
' matching ID is written to M_NkyShainInfo. Statements run in row order, on the caller's
' connection and transaction when one is given, and the affected-row counts are summed.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' テキスト⇒システム一括更新 選択条件設定画面用データアクセスオブジェクト
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.3.1")> _
Public Class NkyTextConvertShoriChoiceUpdateDac
	Inherits DacBase

#Region " 更新処理 "

	''' <summary>
	''' テキスト⇒システム一括更新データを更新します
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="GyomuYmd">業務日付</param>
	''' <param name="LastUpdateUserID">最終更新ユーザーID</param>
	''' <param name="LastUpdateTime">最終更新日時</param>
	''' <param name="params">パラメータクラス</param>
	''' <param name="dt">更新データクラス</param>
	''' <param name="con">コネクション</param>
	''' <param name="trans">トランザクション</param>
	''' <param name="DataVersion">更新対象データバージョン行</param>
	''' <returns>更新件数</returns>
	''' <remarks>テキスト⇒システム一括更新データの更新を行います</remarks>
	Public Overloads Function UpdateInfo(ByVal JimushoID As String, _
										 ByVal NaibuID As Integer, _
										 ByVal GyomuYmd As String, _
										 ByVal LastUpdateUserID As String, _
										 ByVal LastUpdateTime As Date, _
										 ByVal params As NkyTextConvertShoriChoiceParamData, _
										 ByVal dt As NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateDataTable, _
										 Optional ByVal con As SqlConnection = Nothing, _
										 Optional ByVal trans As SqlTransaction = Nothing, _
										 Optional ByVal DataVersion As Integer = Nothing) As Integer

		' cnt accumulates the counts returned by ExecUpdate across all rows and becomes the
		' result, so an empty dt returns 0 without any database call.
		Dim cnt As Integer = 0
		Dim rowCnt As Integer = 0
		Dim sb As StringBuilder
		Dim sql As String
		Dim sqlParams As DacBase.ParameterCollection

		Try
			For i As Integer = 0 To dt.Count - 1
				' A fresh parameter collection per row keeps names such as @Tsuki or @KoumokuID
				' from one row's statement out of the next. CreateRelationItemSet and CreateJoin
				' add to this same instance before the common parameters are added at the end of
				' the loop.
				sqlParams = New DacBase.ParameterCollection

				sb = New StringBuilder
				sql = Nothing

				' The job-title name is the one item not written back to its own table. The text
				' holds a name, the statement looks it up in M_NkyYakushoku for the same office
				' and internal ID, and it stores the matching YakushokuID on the employee.
				If String.Format("{0}.{1}", dt(i).DataKoumokuTable, dt(i).DataKoumokuColumn).Equals("M_NkyYakushoku.YakushokuName") Then

					sb.Append("update M_NkyShainInfo ")
					' 役職名設定値がNULL or 半角スペースのみの場合、役職名IDもNULL : 半角スペースのみを含む場合、半角スペースをプリトリムしてマッピングテーブルを検索
					If RemoveSpace(NullReplace.NStr(dt(i).NDataKoumokuSetteichi)).Equals(String.Empty) Then
						' 役職名設定値がNULL or 半角スペースのみの場合、役職名IDもNULL
						sb.Append("set M_NkyShainInfo.YakushokuID= NULL ")
					Else
						' 半角スペースのみを含まない場合、半角スペースをプリトリムしてマッピングテーブルを検索
						sb.Append("set M_NkyShainInfo.YakushokuID=M_NkyYakushoku.YakushokuID")
					End If

					' The update stamps come from the method arguments, so every row processed in
					' one call gets the same user and timestamp.
					sb.AppendFormat(",{0}.{1}=@{1}", "M_NkyShainInfo", "LastUpdateUserID")
					sb.AppendFormat(",{0}.{1}=@{1} ", "M_NkyShainInfo", "LastUpdateTime")
					sb.Append("from M_NkyShainInfo ")
					' The inner join stays even when the ID is set to NULL. The employee is
					' updated only if at least one M_NkyYakushoku row for the office and internal
					' ID has EndYmd on or after the business date; otherwise nothing is updated
					' and cnt gains 0.
					sb.Append("inner join M_NkyYakushoku ")
					sb.Append("on M_NkyYakushoku.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyYakushoku.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyYakushoku.EndYmd>=@GyomuYmd ")
					' Restricts the update to the employee's records still valid on @GyomuYmd;
					' KanriID comes from the data row, while the office and internal IDs come from
					' the arguments.
					sb.Append("where M_NkyShainInfo.JimushoID=@JimushoID ")
					sb.Append("and M_NkyShainInfo.NaibuID=@NaibuID ")
					sb.Append("and M_NkyShainInfo.KanriID=@KanriID ")
					sb.Append("and M_NkyShainInfo.EndYmd>=@GyomuYmd ")

					' With a non-empty name the join is narrowed to the title with exactly that
					' name, so a name with no match updates no row and leaves the employee
					' unchanged.
					If RemoveSpace(NullReplace.NStr(dt(i).NDataKoumokuSetteichi)) <> String.Empty Then
						sb.Append("and M_NkyYakushoku.YakushokuName=@YakushokuName ")
						' The value returned by RemoveSpace is written back into the caller's row
						' because the @YakushokuName parameter, added after the statement is
						' built, takes its value from this field. A name with surrounding spaces
						' is therefore matched without them, and dt keeps the changed value after
						' the call.
						dt(i).NDataKoumokuSetteichi = RemoveSpace(NullReplace.NStr(dt(i).NDataKoumokuSetteichi))
					End If

				Else

					'SQL作成
					sb.AppendFormat("update {0} ", dt(i).DataKoumokuTable)

					'カラムごとの関連項目セットSQLを作成
					sb.AppendFormat("set {0}.{1}=@{1}", dt(i).DataKoumokuTable, dt(i).DataKoumokuColumn)
					' Table and column names are placed into the SQL text exactly as the row gives
					' them, while the setting value is bound as @ plus the column name.
					' CreateRelationItemSet may append ",table.xxxKbn=@xxxKbn" right after the
					' main assignment.
					sb.Append(CreateRelationItemSet(dt(i).NDataKoumokuSetteichi, dt(i).DataKoumokuTable, dt(i).DataKoumokuColumn, sqlParams))

					sb.AppendFormat(",{0}.{1}=@{1}", dt(i).DataKoumokuTable, "LastUpdateUserID")
					sb.AppendFormat(",{0}.{1}=@{1} ", dt(i).DataKoumokuTable, "LastUpdateTime")
					' The employee master is always the FROM base, and CreateJoin adds the target
					' table as an inner join, so only target records linked to a current
					' M_NkyShainInfo row are updated. When the target is M_NkyShainInfo itself,
					' CreateJoin returns nothing and the base table is updated directly.
					sb.Append("from M_NkyShainInfo ")
					'テーブルごとの関連項目ジョインSQLを作成
					sb.Append(CreateJoin(dt(i), sqlParams, dt(i).Tsuki, dt(i).Kai))
					sb.Append("where M_NkyShainInfo.JimushoID=@JimushoID ")
					sb.Append("and M_NkyShainInfo.NaibuID=@NaibuID ")
					sb.Append("and M_NkyShainInfo.KanriID=@KanriID ")
					' No trailing space is needed because nothing is appended after the last
					' condition.
					sb.Append("and M_NkyShainInfo.EndYmd>=@GyomuYmd")

				End If

				sql = sb.ToString()

				' The item value is bound under the column's own name, matching the "=@column"
				' written in either branch; for the job-title case this is @YakushokuName. When
				' the name is empty it is still added, even though the statement does not
				' reference it.
				sqlParams.Add("@" & dt(i).DataKoumokuColumn, dt(i).NDataKoumokuSetteichi)
				sqlParams.Add("@LastUpdateUserID", LastUpdateUserID)
				sqlParams.Add("@LastUpdateTime", LastUpdateTime)
				sqlParams.Add("@JimushoID", JimushoID)
				sqlParams.Add("@NaibuID", NaibuID)
				' KanriID is taken from each row, so one call can update different employees under
				' the same office and internal ID.
				sqlParams.Add("@KanriID", dt(i).KanriID)
				sqlParams.Add("@GyomuYmd", GyomuYmd)

				' With no connection the other ExecUpdate overload runs the statement; otherwise
				' the caller's connection and transaction, which may itself be Nothing, are used.
				' DataVersion is passed unchanged either way.
				If con Is Nothing Then
					cnt = cnt + Me.ExecUpdate(sql, sqlParams, DataVersion)
				Else
					cnt = cnt + Me.ExecUpdate(con, trans, sql, sqlParams, DataVersion)
				End If

			Next

			'更新件数を返す
			Return cnt

		Catch ex As Exception
			' The exception goes back to the caller, and statements already executed for earlier
			' rows are not undone by this method.
			Throw ex

		Finally
			' The references are cleared whether the loop finishes or throws.
			sb = Nothing
			sql = Nothing
			sqlParams = Nothing
		End Try

	End Function
#End Region

#Region " 関連項目設定SQL作成 "

	''' <summary>
	''' 関連項目設定SQLを作成します
	''' </summary>
	''' <returns>関連項目設定SQL</returns>
	''' <remarks></remarks>
	Private Function CreateRelationItemSet(ByVal value As Object, _
										   ByVal tableName As String, _
										   ByVal columnName As String, _
										   ByVal sqlParams As ParameterCollection) As String

		' For the listed table.column pairs, CreateRelationItemSet returns an extra assignment
		' that sets a companion column, named with a "Kbn" suffix, to True whenever a value is
		' supplied. Any other pair, or a DBNull value, yields an empty string and adds no
		' parameter.
		Dim sb As StringBuilder

		Try
			sb = New StringBuilder

			' The match is on the combined "Table.Column" text, so a column name shared by several
			' tables, such as Shikyubi, is covered only for the tables listed.
			Dim Koumoku As String = tableName & "." & columnName

			Select Case Koumoku

				Case "M_NkyShainInfo.YuukyuKijunDate1", _
					 "M_NkyShainKyuyoShikyubi.Shikyubi", _
					 "M_NkyShainShoyoShikyubi.Shikyubi", _
					 "M_NkyShainFuyoNinzu.Fuyosu", _
					 "M_NkyShainFuyoNinzu.GensenFuyosu", _
					 "M_NkyShainFuyoNinzu.FuyoTotal", _
					 "M_NkyShainFuyoNinzu.FuyoTokuteisu", _
					 "M_NkyShainFuyoNinzu.FuyoRojinsu", _
					 "M_NkyShainFuyoNinzu.FuyoRoshinsu", _
					 "M_NkyShainFuyoNinzu.FuyoRoshingaisu", _
					 "M_NkyShainFuyoNinzu.FuyoShogaiTotal", _
					 "M_NkyShainFuyoNinzu.FuyoShogaiTokuSu", _
					 "M_NkyShainFuyoNinzu.FuyoShogaiDotokuSu", _
					 "M_NkyShainRyoritsu.Hokenryo", _
					 "M_NkyShainJyuminzei.Jyuminzei2", _
					 "M_NkyShainJyuminzei.Jyuminzei3", _
					 "M_NkyShainJyuminzei.Jyuminzei4", _
					 "M_NkyShainJyuminzei.Jyuminzei5", _
					 "M_NkyShainJyuminzei.Jyuminzei8", _
					 "M_NkyShainJyuminzei.Jyuminzei9", _
					 "M_NkyShainJyuminzei.Jyuminzei10", _
					 "M_NkyShainJyuminzei.Jyuminzei11", _
					 "M_NkyShainJyuminzei.Jyuminzei12", _
					 "M_NkyShainFurikomiKoza.BankName", _
					 "M_NkyShainFurikomiKoza.BankNameFurigana", _
					 "M_NkyShainFurikomiKoza.ShitenCode", _
					 "M_NkyShainFurikomiKoza.ShitenName", _
					 "M_NkyShainFurikomiKoza.ShitenNameFurigana", _
					 "T_NkyKyuyoMeisaiKintai.KoumokuSetteichi", _
					 "T_NkyKyuyoMeisaiTanka.KoumokuSetteichi", _
					 "T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi", _
					 "T_NkyKyuyoMeisaiKojo.KoumokuSetteichi", _
					 "T_NkyKyuyoMeisaiSonota.KoumokuSetteichi", _
					 "T_NkyShoyoMeisaiShikyu.KoumokuSetteichi", _
					 "T_NkyShoyoMeisaiKojo.KoumokuSetteichi", _
					 "T_NkyShoyoMeisaiSonota.KoumokuSetteichi"

					' Example: for M_NkyShainJyuminzei.Jyuminzei2 with value 5000, this returns
					' ",M_NkyShainJyuminzei.Jyuminzei2Kbn=@Jyuminzei2Kbn" and binds @Jyuminzei2Kbn
					' to True. With DBNull.Value the main column is set to NULL and the Kbn column
					' keeps its old value.
					If value.Equals(DBNull.Value) = False Then
						sb.AppendFormat(",{0}.{1}=@{1}", tableName, columnName & "Kbn")
						sqlParams.Add("@" & columnName & "Kbn", True)
					End If

			End Select

			' The returned text starts with a comma so it can follow the first SET assignment
			' directly.
			Return sb.ToString

		Finally
			sb = Nothing
		End Try

	End Function

#End Region

#Region " 関連項目ジョインSQL作成 "

	''' <summary>
	''' 関連項目ジョインSQLを作成します
	''' </summary>
	''' <returns>関連項目ジョインSQL</returns>
	''' <remarks></remarks>
	Private Function CreateJoin(ByVal dr As NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateRow, _
								ByVal sqlParams As ParameterCollection, _
								ByVal Tsuki As Integer, _
								ByVal Kai As Integer) As String

		' CreateJoin returns the inner join linking the row's target table to M_NkyShainInfo on
		' JimushoID and NaibuID, and on KanriID for every table but M_NkyYakushoku. It adds the
		' keys that select the exact record: a sub-key from DataSubKoumokuID, a month or round
		' from Tsuki or Kai, or an item class and ID. Master tables are also limited to EndYmd on
		' or after @GyomuYmd, but the T_ detail tables are not. Parameters used in the join are
		' added to sqlParams, and an unlisted table yields an empty string.
		Dim sb As StringBuilder
		Dim sqlSyoyo As StringBuilder
		Dim sqlKyuyo As StringBuilder

		Try
			sb = New StringBuilder

			' Matching is exact on the table name; the nested Select blocks below check it again
			' to pick one table after a shared subquery template is built.
			Select Case dr.DataKoumokuTable									'データ項目[テーブル名]

				' The title record is reached through the employee's YakushokuID, so an update of
				' another M_NkyYakushoku column writes to the title row the employee currently
				' references.
				Case "M_NkyYakushoku"
					sb.Append("inner join M_NkyYakushoku ")
					sb.Append("on M_NkyYakushoku.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyYakushoku.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyYakushoku.YakushokuID=M_NkyShainInfo.YakushokuID ")
					sb.Append("and M_NkyYakushoku.EndYmd>=@GyomuYmd ")
					Exit Select

				' DataSubKoumokuID chooses which free-item heading is updated.
				Case "M_NkyShainFreeKoumoku"
					sb.Append("inner join M_NkyShainFreeKoumoku ")
					sb.Append("on M_NkyShainFreeKoumoku.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainFreeKoumoku.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainFreeKoumoku.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainFreeKoumoku.FreeMidashiID=@FreeMidashiID ")
					sb.Append("and M_NkyShainFreeKoumoku.EndYmd>=@GyomuYmd ")
					sqlParams.Add("@FreeMidashiID", dr.DataSubKoumokuID)
					Exit Select

				' Tsuki comes from DataSubKoumokuID and Kai is fixed at 1. This case ends without
				' Exit Select, which changes nothing because a VB Select Case never falls through
				' to the next case.
				Case "M_NkyShainKyuyoShikyubi"
					sb.Append("inner join M_NkyShainKyuyoShikyubi ")
					sb.Append("on M_NkyShainKyuyoShikyubi.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainKyuyoShikyubi.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainKyuyoShikyubi.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainKyuyoShikyubi.Tsuki=@Tsuki ")
					sb.Append("and M_NkyShainKyuyoShikyubi.Kai=1 ")
					sb.Append("and M_NkyShainKyuyoShikyubi.EndYmd>=@GyomuYmd ")
					sqlParams.Add("@Tsuki", dr.DataSubKoumokuID)

				Case "M_NkyShainShoyoShikyubi"
					sb.Append("inner join M_NkyShainShoyoShikyubi ")
					sb.Append("on M_NkyShainShoyoShikyubi.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainShoyoShikyubi.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainShoyoShikyubi.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainShoyoShikyubi.Tsuki=0 ")
					sb.Append("and M_NkyShainShoyoShikyubi.Kai=@Kai ")
					sb.Append("and M_NkyShainShoyoShikyubi.EndYmd>=@GyomuYmd ")
					' Kai is DataSubKoumokuID minus 20, with Tsuki fixed at 0; for example, a
					' sub-ID of 21 gives Kai 1 and 23 gives Kai 3.
					sqlParams.Add("@Kai", dr.DataSubKoumokuID - 20)

				Case "M_NkyShainHaigusha"
					sb.Append("inner join M_NkyShainHaigusha ")
					sb.Append("on M_NkyShainHaigusha.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainHaigusha.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainHaigusha.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainHaigusha.EndYmd>=@GyomuYmd ")
					Exit Select

				Case "M_NkyShainFuyosha"
					sb.Append("inner join M_NkyShainFuyosha ")
					sb.Append("on M_NkyShainFuyosha.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainFuyosha.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainFuyosha.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainFuyosha.FuyoID=@FuyoID ")
					sb.Append("and M_NkyShainFuyosha.EndYmd>=@GyomuYmd ")
					' DataSubKoumokuID selects the dependent by FuyoID.
					sqlParams.Add("@FuyoID", dr.DataSubKoumokuID)
					Exit Select

				Case "M_NkyShainFuyoNinzu"
					sb.Append("inner join M_NkyShainFuyoNinzu ")
					sb.Append("on M_NkyShainFuyoNinzu.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainFuyoNinzu.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainFuyoNinzu.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainFuyoNinzu.EndYmd>=@GyomuYmd ")
					Exit Select

				Case "M_NkyShainHoken"
					sb.Append("inner join M_NkyShainHoken ")
					sb.Append("on M_NkyShainHoken.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainHoken.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainHoken.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainHoken.EndYmd>=@GyomuYmd ")
					Exit Select

				Case "M_NkyShainToukyuRireki"
					sb.Append("inner join M_NkyShainToukyuRireki ")
					sb.Append("on M_NkyShainToukyuRireki.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainToukyuRireki.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainToukyuRireki.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainToukyuRireki.EndYmd>=@GyomuYmd ")
					Exit Select

				Case "M_NkyShainKanyuRireki"
					sb.Append("inner join M_NkyShainKanyuRireki ")
					sb.Append("on M_NkyShainKanyuRireki.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainKanyuRireki.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainKanyuRireki.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainKanyuRireki.HokenShubetsu=@HokenShubetsu ")
					sb.Append("and M_NkyShainKanyuRireki.EndYmd>=@GyomuYmd ")
					' DataSubKoumokuID is bound as the insurance type @HokenShubetsu; the
					' M_NkyShainRyoritsu case below uses it the same way.
					sqlParams.Add("@HokenShubetsu", dr.DataSubKoumokuID)
					Exit Select

				Case "M_NkyShainRyoritsu"
					sb.Append("inner join M_NkyShainRyoritsu ")
					sb.Append("on M_NkyShainRyoritsu.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainRyoritsu.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainRyoritsu.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainRyoritsu.HokenShubetsu=@HokenShubetsu ")
					sb.Append("and M_NkyShainRyoritsu.EndYmd>=@GyomuYmd ")
					sqlParams.Add("@HokenShubetsu", dr.DataSubKoumokuID)
					Exit Select

				Case "M_NkyShainJyuminzei"
					sb.Append("inner join M_NkyShainJyuminzei ")
					sb.Append("on M_NkyShainJyuminzei.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainJyuminzei.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainJyuminzei.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainJyuminzei.EndYmd>=@GyomuYmd ")
					Exit Select

				Case "M_NkyShainTsukinTeiki"
					sb.Append("inner join M_NkyShainTsukinTeiki ")
					sb.Append("on M_NkyShainTsukinTeiki.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainTsukinTeiki.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainTsukinTeiki.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and M_NkyShainTsukinTeiki.TsukinTeikiID=@TsukinTeikiID ")
					sb.Append("and M_NkyShainTsukinTeiki.EndYmd>=@GyomuYmd ")
					' DataSubKoumokuID selects the commuting pass by TsukinTeikiID.
					sqlParams.Add("@TsukinTeikiID", dr.DataSubKoumokuID)
					Exit Select

				Case "M_NkyShainFurikomiKoza"
					sb.Append("inner join M_NkyShainFurikomiKoza ")
					sb.Append("on M_NkyShainFurikomiKoza.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and M_NkyShainFurikomiKoza.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and M_NkyShainFurikomiKoza.KanriID=M_NkyShainInfo.KanriID ")
					' A sub-ID of 0 omits both account filters, so every current transfer account
					' of the employee is updated.
					If dr.DataSubKoumokuID <> 0 Then
						sb.Append("and M_NkyShainFurikomiKoza.KyuyoShoyoKbn=@KyuyoShoyoKbn ")
						sb.Append("and M_NkyShainFurikomiKoza.FurikomiKozaID=@FurikomiKozaID ")
					End If
					sb.Append("and M_NkyShainFurikomiKoza.EndYmd>=@GyomuYmd ")
					If dr.DataSubKoumokuID <> 0 Then
						' Sub-IDs map as follows: 1 gives class "1" and account 1, 2 gives "1" and
						' 2, 3 gives "2" and 1, and any other non-zero value, such as 4, gives "2"
						' and 2.
						sqlParams.Add("@KyuyoShoyoKbn", IIf(dr.DataSubKoumokuID = 1 OrElse dr.DataSubKoumokuID = 2, "1", "2"))
						sqlParams.Add("@FurikomiKozaID", IIf(dr.DataSubKoumokuID = 1 OrElse dr.DataSubKoumokuID = 3, 1, 2))
					End If
					Exit Select

				Case "M_NkyShainKyuyoTanka", _
					 "M_NkyShainKyuyoShikyu", _
					 "M_NkyShainKyuyoKojo"

					sqlKyuyo = New StringBuilder

					' This template finds the latest salary month in M_NkyKyuyoShikyubi for the
					' office and internal ID. It considers rows with ShikyuKbnID 0, Kai 1,
					' InputFlg 1 and a period covering @GyomuYmd, and {0} is later filled with the
					' target table's name so the subquery correlates to it.
					sqlKyuyo.Append("select max(Tsuki) from M_NkyKyuyoShikyubi K ")
					sqlKyuyo.Append("where K.JimushoID={0}.JimushoID ")
					sqlKyuyo.Append("and K.NaibuID={0}.NaibuID ")
					sqlKyuyo.Append("and K.ShikyuKbnID=0 ")		'後払いしか対象としない
					sqlKyuyo.Append("and K.Kai=1 ")
					sqlKyuyo.Append("and @GyomuYmd between K.StartYmd and K.EndYmd ")
					sqlKyuyo.Append("and K.InputFlg=1 ")

					Select Case dr.DataKoumokuTable

						Case "M_NkyShainKyuyoTanka"
							sb.Append("inner join M_NkyShainKyuyoTanka ")
							sb.Append("on M_NkyShainKyuyoTanka.JimushoID=M_NkyShainInfo.JimushoID ")
							sb.Append("and M_NkyShainKyuyoTanka.NaibuID=M_NkyShainInfo.NaibuID ")
							sb.Append("and M_NkyShainKyuyoTanka.KanriID=M_NkyShainInfo.KanriID ")
							'対象の基本データの給与賞与区分から最大対象月を求め、その月と同じかそれより大きい月を対象としている
							sb.AppendFormat("and M_NkyShainKyuyoTanka.Tsuki>=({0}) ", String.Format(sqlKyuyo.ToString(), "M_NkyShainKyuyoTanka"))
							sb.Append("and M_NkyShainKyuyoTanka.Kai=1 ")
							sb.Append("and M_NkyShainKyuyoTanka.KoumokuKbn=@KoumokuKbn ")
							sb.Append("and M_NkyShainKyuyoTanka.KoumokuID=@KoumokuID ")
							sb.Append("and M_NkyShainKyuyoTanka.EndYmd>=@GyomuYmd ")
							' KoumokuKbn is the second character of DataKoumokuKbn, so "K2" gives
							' "2"; a value shorter than two characters makes Substring throw.
							' KoumokuID selects the item.
							sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
							sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
							Exit Select

						Case "M_NkyShainKyuyoShikyu"
							sb.Append("inner join M_NkyShainKyuyoShikyu ")
							sb.Append("on M_NkyShainKyuyoShikyu.JimushoID=M_NkyShainInfo.JimushoID ")
							sb.Append("and M_NkyShainKyuyoShikyu.NaibuID=M_NkyShainInfo.NaibuID ")
							sb.Append("and M_NkyShainKyuyoShikyu.KanriID=M_NkyShainInfo.KanriID ")
							'対象の基本データの給与賞与区分から最大対象月を求め、その月と同じかそれより大きい月を対象としている
							sb.AppendFormat("and M_NkyShainKyuyoShikyu.Tsuki>=({0}) ", String.Format(sqlKyuyo.ToString(), "M_NkyShainKyuyoShikyu"))
							sb.Append("and M_NkyShainKyuyoShikyu.Kai=1 ")
							sb.Append("and M_NkyShainKyuyoShikyu.KoumokuKbn=@KoumokuKbn ")
							sb.Append("and M_NkyShainKyuyoShikyu.KoumokuID=@KoumokuID ")
							sb.Append("and M_NkyShainKyuyoShikyu.EndYmd>=@GyomuYmd ")
							sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
							sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
							Exit Select

						Case "M_NkyShainKyuyoKojo"
							sb.Append("inner join M_NkyShainKyuyoKojo ")
							sb.Append("on M_NkyShainKyuyoKojo.JimushoID=M_NkyShainInfo.JimushoID ")
							sb.Append("and M_NkyShainKyuyoKojo.NaibuID=M_NkyShainInfo.NaibuID ")
							sb.Append("and M_NkyShainKyuyoKojo.KanriID=M_NkyShainInfo.KanriID ")
							'対象の基本データの給与賞与区分から最大対象月を求め、その月と同じかそれより大きい月を対象としている
							sb.AppendFormat("and M_NkyShainKyuyoKojo.Tsuki>=({0}) ", String.Format(sqlKyuyo.ToString(), "M_NkyShainKyuyoKojo"))
							sb.Append("and M_NkyShainKyuyoKojo.Kai=1 ")
							sb.Append("and M_NkyShainKyuyoKojo.KoumokuKbn=@KoumokuKbn ")
							sb.Append("and M_NkyShainKyuyoKojo.KoumokuID=@KoumokuID ")
							sb.Append("and M_NkyShainKyuyoKojo.EndYmd>=@GyomuYmd ")
							sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
							sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
							Exit Select

					End Select
					' This exits the outer Select once the nested one has added the join.
					Exit Select

				Case "M_NkyShainShoyoShikyu", _
					 "M_NkyShainShoyoKojo"

					sqlSyoyo = New StringBuilder

					' The bonus template works the same way but returns the latest round (Kai)
					' from M_NkyShoyoShikyubi, with Tsuki fixed at 0.
					sqlSyoyo.Append("select max(Kai) from M_NkyShoyoShikyubi S ")
					sqlSyoyo.Append("where S.JimushoID={0}.JimushoID ")
					sqlSyoyo.Append("and S.NaibuID={0}.NaibuID ")
					sqlSyoyo.Append("and S.ShikyuKbnID=0 ")		'後払いしか対象としない
					sqlSyoyo.Append("and S.Tsuki=0 ")
					sqlSyoyo.Append("and @GyomuYmd between S.StartYmd and S.EndYmd ")
					sqlSyoyo.Append("and S.InputFlg=1 ")

					Select Case dr.DataKoumokuTable

						Case "M_NkyShainShoyoShikyu"
							sb.Append("inner join M_NkyShainShoyoShikyu ")
							sb.Append("on M_NkyShainShoyoShikyu.JimushoID=M_NkyShainInfo.JimushoID ")
							sb.Append("and M_NkyShainShoyoShikyu.NaibuID=M_NkyShainInfo.NaibuID ")
							sb.Append("and M_NkyShainShoyoShikyu.KanriID=M_NkyShainInfo.KanriID ")
							'賞与の場合は常に月は0固定
							sb.Append("and M_NkyShainShoyoShikyu.Tsuki=0 ")
							'対象の基本データの給与賞与区分から最大対象回を求め、その回と同じかそれより大きい回を対象としている
							sb.AppendFormat("and M_NkyShainShoyoShikyu.Kai>=({0}) ", String.Format(sqlSyoyo.ToString(), "M_NkyShainShoyoShikyu"))
							sb.Append("and M_NkyShainShoyoShikyu.KoumokuKbn=@KoumokuKbn ")
							sb.Append("and M_NkyShainShoyoShikyu.KoumokuID=@KoumokuID ")
							sb.Append("and M_NkyShainShoyoShikyu.EndYmd>=@GyomuYmd ")
							' The bonus item is chosen by the same second-character KoumokuKbn and
							' KoumokuID as in the salary tables.
							sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
							sqlParams.Add("@KoumokuID", dr.DataKoumokuID)


						Case "M_NkyShainShoyoKojo"
							sb.Append("inner join M_NkyShainShoyoKojo ")
							sb.Append("on M_NkyShainShoyoKojo.JimushoID=M_NkyShainInfo.JimushoID ")
							sb.Append("and M_NkyShainShoyoKojo.NaibuID=M_NkyShainInfo.NaibuID ")
							sb.Append("and M_NkyShainShoyoKojo.KanriID=M_NkyShainInfo.KanriID ")
							'賞与の場合は常に月は0固定
							sb.Append("and M_NkyShainShoyoKojo.Tsuki=0 ")
							'対象の基本データの給与賞与区分から最大対象回を求め、その回と同じかそれより大きい回を対象としている
							sb.AppendFormat("and M_NkyShainShoyoKojo.Kai>=({0}) ", String.Format(sqlSyoyo.ToString(), "M_NkyShainShoyoKojo"))
							sb.Append("and M_NkyShainShoyoKojo.KoumokuKbn=@KoumokuKbn ")
							sb.Append("and M_NkyShainShoyoKojo.KoumokuID=@KoumokuID ")
							sb.Append("and M_NkyShainShoyoKojo.EndYmd>=@GyomuYmd ")
							sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
							sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
							Exit Select

					End Select
					Exit Select

				' The salary detail tables take the month from the Tsuki argument and fix Kai at
				' 1. They have no EndYmd condition, so the business date limits only the employee
				' master row here.
				Case "T_NkyKyuyoMeisai"
					sb.Append("inner join T_NkyKyuyoMeisai ")
					sb.Append("on T_NkyKyuyoMeisai.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyKyuyoMeisai.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyKyuyoMeisai.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyKyuyoMeisai.Tsuki=@Tsuki ")
					sb.Append("and T_NkyKyuyoMeisai.Kai=1 ")
					sqlParams.Add("@Tsuki", Tsuki)
					Exit Select

				' The item-level detail tables add KoumokuKbn and KoumokuID to select one line,
				' while the header table T_NkyKyuyoMeisai above has no item filter.
				Case "T_NkyKyuyoMeisaiKintai"
					sb.Append("inner join T_NkyKyuyoMeisaiKintai ")
					sb.Append("on T_NkyKyuyoMeisaiKintai.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyKyuyoMeisaiKintai.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyKyuyoMeisaiKintai.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyKyuyoMeisaiKintai.Tsuki=@Tsuki ")
					sb.Append("and T_NkyKyuyoMeisaiKintai.Kai=1 ")
					sb.Append("and T_NkyKyuyoMeisaiKintai.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyKyuyoMeisaiKintai.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Tsuki", Tsuki)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

				Case "T_NkyKyuyoMeisaiTanka"
					sb.Append("inner join T_NkyKyuyoMeisaiTanka ")
					sb.Append("on T_NkyKyuyoMeisaiTanka.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyKyuyoMeisaiTanka.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyKyuyoMeisaiTanka.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyKyuyoMeisaiTanka.Tsuki=@Tsuki ")
					sb.Append("and T_NkyKyuyoMeisaiTanka.Kai=1 ")
					sb.Append("and T_NkyKyuyoMeisaiTanka.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyKyuyoMeisaiTanka.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Tsuki", Tsuki)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

				Case "T_NkyKyuyoMeisaiShikyu"
					sb.Append("inner join T_NkyKyuyoMeisaiShikyu ")
					sb.Append("on T_NkyKyuyoMeisaiShikyu.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyKyuyoMeisaiShikyu.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyKyuyoMeisaiShikyu.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyKyuyoMeisaiShikyu.Tsuki=@Tsuki ")
					sb.Append("and T_NkyKyuyoMeisaiShikyu.Kai=1 ")
					sb.Append("and T_NkyKyuyoMeisaiShikyu.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyKyuyoMeisaiShikyu.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Tsuki", Tsuki)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

				Case "T_NkyKyuyoMeisaiKojo"
					sb.Append("inner join T_NkyKyuyoMeisaiKojo ")
					sb.Append("on T_NkyKyuyoMeisaiKojo.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyKyuyoMeisaiKojo.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyKyuyoMeisaiKojo.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyKyuyoMeisaiKojo.Tsuki=@Tsuki ")
					sb.Append("and T_NkyKyuyoMeisaiKojo.Kai=1 ")
					sb.Append("and T_NkyKyuyoMeisaiKojo.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyKyuyoMeisaiKojo.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Tsuki", Tsuki)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

				Case "T_NkyKyuyoMeisaiSonota"
					sb.Append("inner join T_NkyKyuyoMeisaiSonota ")
					sb.Append("on T_NkyKyuyoMeisaiSonota.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyKyuyoMeisaiSonota.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyKyuyoMeisaiSonota.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyKyuyoMeisaiSonota.Tsuki=@Tsuki ")
					sb.Append("and T_NkyKyuyoMeisaiSonota.Kai=1 ")
					sb.Append("and T_NkyKyuyoMeisaiSonota.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyKyuyoMeisaiSonota.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Tsuki", Tsuki)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

				' The bonus detail tables mirror the salary ones, with Tsuki fixed at 0 and the
				' round taken from the Kai argument.
				Case "T_NkyShoyoMeisai"
					sb.Append("inner join T_NkyShoyoMeisai ")
					sb.Append("on T_NkyShoyoMeisai.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyShoyoMeisai.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyShoyoMeisai.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyShoyoMeisai.Tsuki=0 ")
					sb.Append("and T_NkyShoyoMeisai.Kai=@Kai ")
					sqlParams.Add("@Kai", Kai)
					Exit Select

				Case "T_NkyShoyoMeisaiShikyu"
					sb.Append("inner join T_NkyShoyoMeisaiShikyu ")
					sb.Append("on T_NkyShoyoMeisaiShikyu.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyShoyoMeisaiShikyu.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyShoyoMeisaiShikyu.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyShoyoMeisaiShikyu.Tsuki=0 ")
					sb.Append("and T_NkyShoyoMeisaiShikyu.Kai=@Kai ")
					sb.Append("and T_NkyShoyoMeisaiShikyu.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyShoyoMeisaiShikyu.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Kai", Kai)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

				Case "T_NkyShoyoMeisaiKojo"
					sb.Append("inner join T_NkyShoyoMeisaiKojo ")
					sb.Append("on T_NkyShoyoMeisaiKojo.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyShoyoMeisaiKojo.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyShoyoMeisaiKojo.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyShoyoMeisaiKojo.Tsuki=0 ")
					sb.Append("and T_NkyShoyoMeisaiKojo.Kai=@Kai ")
					sb.Append("and T_NkyShoyoMeisaiKojo.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyShoyoMeisaiKojo.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Kai", Kai)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

				Case "T_NkyShoyoMeisaiSonota"
					sb.Append("inner join T_NkyShoyoMeisaiSonota ")
					sb.Append("on T_NkyShoyoMeisaiSonota.JimushoID=M_NkyShainInfo.JimushoID ")
					sb.Append("and T_NkyShoyoMeisaiSonota.NaibuID=M_NkyShainInfo.NaibuID ")
					sb.Append("and T_NkyShoyoMeisaiSonota.KanriID=M_NkyShainInfo.KanriID ")
					sb.Append("and T_NkyShoyoMeisaiSonota.Tsuki=0 ")
					sb.Append("and T_NkyShoyoMeisaiSonota.Kai=@Kai ")
					sb.Append("and T_NkyShoyoMeisaiSonota.KoumokuKbn=@KoumokuKbn ")
					sb.Append("and T_NkyShoyoMeisaiSonota.KoumokuID=@KoumokuID ")
					sqlParams.Add("@Kai", Kai)
					sqlParams.Add("@KoumokuKbn", dr.DataKoumokuKbn.Substring(1, 1))
					sqlParams.Add("@KoumokuID", dr.DataKoumokuID)
					Exit Select

			End Select

			' A table name not listed above, including M_NkyShainInfo, produces an empty string,
			' so the caller's statement keeps only the FROM base.
			Return sb.ToString

		Finally
			' Both templates are built only in their own cases, so either may still be Nothing
			' when it is cleared here.
			sqlSyoyo = Nothing
			sqlKyuyo = Nothing
			sb = Nothing
		End Try

	End Function

#End Region

End Class
