' Loads the text-conversion result by running a fixed list of DAC objects and merging each one's
' rows into the matching DataSet held by a single NkyTextConvertResultData. It also writes that
' result back by deleting and re-inserting two of those datasets inside one SQL transaction.
' SelectDataEach has two overloads, and the compiler picks one from the interface type of the DAC
' passed in. The INkyHistoryDac overload also passes the client's starting business-year date, so
' history DACs get that extra filter. DeleteInsertDataEach takes the connection and transaction
' owned by DeleteInsertData, so both writes commit or roll back together.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' テキスト変換結果データアクセスオブジェクト
''' </summary>
Public Class NkyTextConvertResultDac : Inherits DacBase

	' ■■■ 定数宣言 ■■■
	Private Const STR_FORMATYMD As String = "yyyyMMdd"

	''' <summary>
	''' テキスト変換結果データ取得
	''' </summary>
	''' <param name="userContext"></param>
	''' <returns></returns>
	Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyTextConvertResultData

		Try
			' Every SelectDataEach call below merges into this same instance. If any DAC throws,
			' the remaining calls are skipped and no partial result is returned.
			Dim output As New NkyTextConvertResultData

			' データ項目情報
			SelectDataEach(output, New NkyDataKoumokuDac, userContext)

			' データクラスリスト明細表示情報（データ項目一覧）
			SelectDataEach(output, New NkyDataListMeisaiDac, userContext)

			' データクラスリスト情報
			SelectDataEach(output, New NkyDataListDac, userContext)

			' 自由見出し情報
			SelectDataEach(output, New NkyFreeMidashiDac, userContext)

			' 給与履歴（勤怠）
			SelectDataEach(output, New NkyKyuyoKintaiDac, userContext)
			' 給与履歴（単価）
			SelectDataEach(output, New NkyKyuyoTankaDac, userContext)
			' 給与履歴（支給）
			SelectDataEach(output, New NkyKyuyoShikyuDac, userContext)
			' 給与履歴（控除）
			SelectDataEach(output, New NkyKyuyoKojoDac, userContext)
			' 給与履歴（その他）
			SelectDataEach(output, New NkyKyuyoSonotaDac, userContext)
			' 給与履歴（有休）
			SelectDataEach(output, New NkyKyuyoYuukyuDac, userContext)
			' 賞与履歴（支給）
			SelectDataEach(output, New NkyShoyoShikyuDac, userContext)
			' 賞与履歴（控除）
			SelectDataEach(output, New NkyShoyoKojoDac, userContext)
			' 賞与履歴（その他）
			SelectDataEach(output, New NkyShoyoSonotaDac, userContext)

			Return output

		Catch ex As Exception
			Throw ex
		End Try

	End Function

	''' <summary>
	''' テキスト変換結果データ取得共通処理
	''' </summary>
	''' <param name="resultData"></param>
	''' <param name="dac"></param>
	''' <param name="userContext"></param>
	Private Sub SelectDataEach(ByVal resultData As NkyTextConvertResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
		' Merge is called directly on what FindDataset returns, so the result object must already
		' hold a dataset whose id equals the DAC's TypeDataSetId.
		resultData.FindDataset(dac.TypeDataSetId).Merge( _
			dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID,
				Nothing, Nothing, userContext.SubSystemVersion))
	End Sub

	''' <summary>
	''' テキスト変換結果(対象データ)データ取得共通処理 ※履歴管理用
	''' </summary>
	''' <param name="resultData"></param>
	''' <param name="dac"></param>
	''' <param name="userContext"></param>
	Private Sub SelectDataEach(ByVal resultData As NkyTextConvertResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
		' The date is formatted as eight digits of year, month and day before being passed as the
		' third argument, the position where the INkyDac overload has no date.
		resultData.FindDataset(dac.TypeDataSetId).Merge( _
			dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
			Format(userContext.Komonsaki.FromJigyoNendo, STR_FORMATYMD), _
			Nothing, Nothing, userContext.SubSystemVersion))
	End Sub

	''' <summary>
	''' テキスト変換結果データ削除＆挿入
	''' </summary>
	''' <param name="userContext"></param>
	''' <param name="resultData"></param>
	''' <returns></returns>
	Public Function DeleteInsertData(ByVal userContext As NkyUserContextData,
	 ByVal resultData As NkyTextConvertResultData) As Jalnorex.Ixvorio.Nky.DataAccess.INkyDac
		' Declared outside the Try so the outer Finally can still dispose it when
		' Connection.Create or Open throws.
		Dim con As SqlClient.SqlConnection	' コネクション
		
		Try
			With resultData
				' コネクション取得
				con = Connection.Create("Pap05DB")
				con.Open()

				' トランザクション開始
				Dim trans As SqlClient.SqlTransaction = con.BeginTransaction

				' Commit is reached only if both delete-and-insert steps succeed. Any exception
				' rolls the whole transaction back and is rethrown to the caller.
				Try
					' データクラスリスト明細データ
					DeleteInsertDataEach(resultData, New NkyDataListMeisaiDac, userContext, con, trans)
					' データクラスリストデータ
					DeleteInsertDataEach(resultData, New NkyDataListDac, userContext, con, trans)

					' コミット
					trans.Commit()

				Catch ex As Exception
					' ロールバック
					trans.Rollback()
					Throw ex

				Finally
					'コネクションクローズ
					If con IsNot Nothing Then
						' The connection is closed here, and the outer Finally disposes it
						' afterwards.
						con.Close()
					End If
				End Try

				' This is the function's only Return, so a successful run always yields Nothing.
				Return Nothing

			End With

		Catch ex As SqlClient.SqlException
			' Only SqlException is caught here, and it is rethrown. Other exceptions pass through
			' unchanged, and the Finally below runs either way.
			Throw ex
		Finally
			'disposeは必ず呼ぶ！
			If con IsNot Nothing Then
				con.Dispose()
			End If
		End Try
	End Function

	''' <summary>
	''' テキスト変換結果データ削除＆挿入共通処理
	''' </summary>
	''' <param name="resultData"></param>
	''' <param name="dac"></param>
	''' <param name="userContext"></param>
	''' <param name="con"></param>
	''' <param name="trans"></param>
	Private Sub DeleteInsertDataEach(ByVal resultData As NkyTextConvertResultData,
	 ByVal dac As INkyDac, ByVal userContext As NkyUserContextData,
	 ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
		Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)	' テキスト変換結果用データセット
		' If the result has no dataset for this DAC, that table is left untouched: nothing is
		' deleted and nothing is inserted.
		If ds IsNot Nothing Then
			dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
			' The rows for this office and internal ID are deleted first and then the dataset is
			' inserted, both on the shared transaction. Until the commit, a failed insert also
			' undoes the delete.
			dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
		End If
	End Sub

End Class
