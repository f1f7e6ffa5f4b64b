' Fills one result container for a single requested action, chosen by an integer action code.
' SelectData creates a fresh result object and, for each code, a new data-access object. It then
' hands both to a private helper, which runs one query and merges the returned rows into the
' matching table of the result. Every query receives the same user-context values: office ID,
' Komonsaki.NaibuID and SubSystemVersion. Most also receive the business date as an eight-digit
' string. No state is kept between calls, so a caller that needs several tables makes one call per
' action code.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


''' -----------------------------------------------------------------
''' Project	 : Nky.DataAccess
''' Class	 : NkyShoyoTodokeResultDac
''' 
''' -----------------------------------------------------------------
''' <summary>
''' Class
''' </summary>
''' <history>
''' </history>
''' <version>10.1.0</version>
''' -----------------------------------------------------------------
<ClassVersionAttribute("10.1.0")> _
Public Class NkyShoyoTodokeResultDac
	Inherits DacBase

	''' <summary>
	''' Year, month and day with no separators, so the business date always reaches the queries as
	''' an eight-digit string; other helpers below repeat the same pattern as a literal.
	''' </summary>
	Private Const STR_FORMATYMD As String = "yyyyMMdd"

	''' <summary>
	''' Kai, ShikyuGetu, SougakuFlg, ShiyoBI and paramList are read only by the action codes whose
	''' helpers take them; other codes ignore them. An actionKbn outside 1 to 12 matches no case and
	''' returns an empty result.
	''' </summary>
	Public Function SelectData(ByVal userContext As NkyUserContextData, _
							   ByVal actionKbn As Integer, _
							   ByVal Kai As String, _
							   ByVal ShikyuGetu As String, _
							   ByVal SougakuFlg As String, _
							   ByVal ShiyoBI As String, _
							   ByVal commonInfo As NkyCommonSelectCustomInfo, _
							   ByVal paramList As System.Collections.Hashtable) As NkyShoyoTodokeResultData

		Try

			' Built anew for each call, so tables from earlier calls are never carried over.
			Dim ret As New NkyShoyoTodokeResultData

			Select Case actionKbn
				' Codes 1, 6 and 11 share one helper and differ only in which history data-access
				' object is passed.
				Case 1
					'初期処理：支給日履歴
					SelectDataEachHistory(ret, New NkyShoyoShikyubiHistoryDac, userContext)

				Case 2
					'初期処理：顧問先情報
					SelectDataEach(ret, New CmmKomonsakiInfoDac(), userContext)

				' Codes 3, 4 and 5 pass False for the ordering flag; codes 8, 9 and 10 run the
				' same queries with True.
				Case 3
					'確定処理：職員情報
					SelectDataShainInfo(ret, New NkyShoyoTodokeDac(), userContext, Kai, ShikyuGetu, ShiyoBI, commonInfo, False, paramList)

				Case 4
					'確定処理：保険者ごとの人数
					SelectDataCountOfHokensha(ret, New NkyShoyoTodokeDac(), userContext, Kai, ShikyuGetu, commonInfo, False)

				Case 5
					'確定処理：支給計
					SelectDataTotalShikyu(ret, New NkyShoyoTodokeDac(), userContext, Kai, ShikyuGetu, SougakuFlg, commonInfo, False)

				Case 6
					'初期処理：保険履歴
					SelectDataEachHistory(ret, New NkyHokenHistoryDac(), userContext)

				' Because the argument's declared type is NkyOutputStyleHistoryDac, overload
				' resolution picks the specific SelectDataEach below, which passes the business
				' date, instead of the INkyDac version.
				Case 7
					'初期処理：出力様式履歴
					SelectDataEach(ret, New NkyOutputStyleHistoryDac(), userContext)

				Case 8
					'確定処理：職員情報（事業所順）
					SelectDataShainInfo(ret, New NkyShoyoTodokeDac(), userContext, Kai, ShikyuGetu, ShiyoBI, commonInfo, True, paramList)

				Case 9
					'確定処理：保険者ごとの人数（事業所順）
					SelectDataCountOfHokensha(ret, New NkyShoyoTodokeDac(), userContext, Kai, ShikyuGetu, commonInfo, True)

				Case 10
					'確定処理：支給計（事業所順）
					SelectDataTotalShikyu(ret, New NkyShoyoTodokeDac(), userContext, Kai, ShikyuGetu, SougakuFlg, commonInfo, True)

				Case 11
					'初期処理：事業所履歴
					SelectDataEachHistory(ret, New NkyJigyoshoHistoryDac(), userContext)

				' Fills the same ShainInfo table that codes 3 and 8 fill, but from a different
				' query, with the ordering flag fixed at True.
				Case 12
					'確定処理：事業所情報
					SelectJigyoshoDataFromShainInfo(ret, New NkyShoyoTodokeDac(), userContext, Kai, ShikyuGetu, ShiyoBI, commonInfo, True)

			End Select

			Return ret

		Catch exp As Exception
			' A failure in any query reaches the caller, and the partly filled result is
			' discarded.
			Throw exp
		End Try
	End Function

	'**
	'** 各区分で検索
	'** 
	'**
	Private Sub SelectDataEach(ByVal resultData As NkyShoyoTodokeResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)

		' TypeDataSetId selects which table of the result receives the rows, so one helper serves
		' any data-access object of this interface. No date is passed here.
		resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

	End Sub

	'**
	'** 年度・給与月で検索
	'** 
	'**
	Private Sub SelectDataEachHistory(ByVal resultData As NkyShoyoTodokeResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)

		' Unlike the INkyDac version, this interface's query also takes the formatted business
		' date.
		resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))

	End Sub

	'**
	'** 職員情報
	'** 
	'**
	Private Sub SelectDataShainInfo(ByVal resultData As NkyShoyoTodokeResultData, _
									ByVal dac As NkyShoyoTodokeDac, _
									ByVal userContext As NkyUserContextData, _
									ByVal Kai As String, _
									ByVal ShikyuGetu As String, _
									ByVal ShiyoBI As String, _
									ByVal commonInfo As NkyCommonSelectCustomInfo, _
									ByVal OrderJigyosyo As Boolean, _
									ByVal paramList As System.Collections.Hashtable)

		' Only this query receives paramList; ShiyoBI is passed before Kai and ShikyuGetu,
		' matching the callee's parameter order.
		resultData.ShainInfo.Merge(dac.SelectShainInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, "yyyyMMdd"), ShiyoBI, Kai, ShikyuGetu, commonInfo, OrderJigyosyo, paramList, Nothing, Nothing, userContext.SubSystemVersion))

	End Sub

	'**
	'** 保険者ごとの人数
	'** 
	'**
	Private Sub SelectDataCountOfHokensha(ByVal resultData As NkyShoyoTodokeResultData, _
										  ByVal dac As NkyShoyoTodokeDac, _
										  ByVal userContext As NkyUserContextData, _
										  ByVal Kai As String, _
										  ByVal ShikyuGetu As String, _
										  ByVal commonInfo As NkyCommonSelectCustomInfo, _
										  ByVal OrderJigyosyo As Boolean)

		' Rows are merged rather than assigned, so existing rows in CountOfHokensha are kept.
		resultData.CountOfHokensha.Merge(dac.GetCountOfHokensha(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, "yyyyMMdd"), Kai, ShikyuGetu, commonInfo, OrderJigyosyo, Nothing, Nothing, userContext.SubSystemVersion))

	End Sub


	'**
	'** 支給計
	'** 
	'**
	Private Sub SelectDataTotalShikyu(ByVal resultData As NkyShoyoTodokeResultData, _
									  ByVal dac As NkyShoyoTodokeDac, _
									  ByVal userContext As NkyUserContextData, _
									  ByVal Kai As String, _
									  ByVal ShikyuGetu As String, _
									  ByVal SougakuFlg As String, _
									  ByVal commonInfo As NkyCommonSelectCustomInfo, _
									  ByVal OrderJigyosyo As Boolean)

		' SougakuFlg is forwarded only to this total query.
		resultData.TotalShikyu.Merge(dac.GetTotalShikyu(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, "yyyyMMdd"), Kai, ShikyuGetu, SougakuFlg, commonInfo, OrderJigyosyo, Nothing, Nothing, userContext.SubSystemVersion))

	End Sub

	'**
	'** 出力様式履歴
	'** 
	'**
	Private Sub SelectDataEach(ByVal resultData As NkyShoyoTodokeResultData, ByVal dac As NkyOutputStyleHistoryDac, ByVal userContext As NkyUserContextData)

		resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))

	End Sub

	'**
	'** 事業所情報
	'** 
	'**
	Private Sub SelectJigyoshoDataFromShainInfo(ByVal resultData As NkyShoyoTodokeResultData, _
									ByVal dac As NkyShoyoTodokeDac, _
									ByVal userContext As NkyUserContextData, _
									ByVal Kai As String, _
									ByVal ShikyuGetu As String, _
									ByVal ShiyoBI As String, _
									ByVal commonInfo As NkyCommonSelectCustomInfo, _
									ByVal OrderJigyosyo As Boolean)

		' Reads office data but merges it into ShainInfo, the table used for the per-person
		' results.
		resultData.ShainInfo.Merge(dac.SelectJigyoshoInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, "yyyyMMdd"), ShiyoBI, Kai, ShikyuGetu, commonInfo, OrderJigyosyo, Nothing, Nothing, userContext.SubSystemVersion))

	End Sub
End Class
