' Loads the master-screen datasets for the JimushoID and Komonsaki.NaibuID held in the user
' context into one NkyBasicInfoResultData. It also writes an edited result back inside the
' caller's transaction. SelectData and DeleteInsertData each walk a fixed list of DAC objects
' through the shared INkyDac interface, and each DAC's TypeDataSetId string is the key that pairs
' it with one DataSet of the result. Reads pass no connection, while every write uses the caller's
' con and trans and never commits. After the table rewrites, flag fields on the result trigger
' follow-up updates through NkyBasicInfoIkatsuUpdDac and NkyShahoCalcDac.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.DataControl
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

<Attribute.ClassVersion("1.2.3")> _
Public Class NkyBasicInfoResultDac
	Inherits DacBase

#Region "定数"
	'書式統一用
	Private Const STR_FORMATYMD As String = "yyyyMMdd"

#End Region
#Region "抽出"
	'********************************************************************************
	'* [機能]情報取得（マスタ画面の基本情報取得処理）
	'* [戻値]なし
	'********************************************************************************
	Public Function SelectData(ByVal userContext As Data.NkyUserContextData _
								) As Data.NkyBasicInfoResultData
		' Any failure is wrapped in Pap05DBException, including a DirectCast mismatch inside
		' SelectDataEach, so the partly filled ret is never returned.
		Try
			Dim ret As New NkyBasicInfoResultData

			SelectDataEach(ret, New NkyBasicInfoDac, userContext)			'基本情報

			SelectDataEach(ret, New NkyKoyouKbnDac, userContext)			'雇用区分
			SelectDataEach(ret, New NkyShikyuKbnDac, userContext)			'支給区分
			SelectDataEach(ret, New NkyKyuyoShikyubiDac, userContext)		'給与支給基準日
			SelectDataEach(ret, New NkyShoyoShikyubiDac, userContext)		'賞与支給基準日
			SelectDataEach(ret, New NkyShainInfoDac, userContext)			'社員（賞与控除計算基準人数）

			SelectDataEach(ret, New NkyRyoritsuDac, userContext)			'料率、等級（料率名称）

			SelectDataEach(ret, New NkyHokenDac, userContext)				'健康保険
			SelectDataEach(ret, New NkyJigyoshoDac, userContext)			'事業所

			SelectDataEach(ret, New NkyCalenderDac, userContext)			'カレンダー

			SelectDataEach(ret, New NkyFreeMidashiDac, userContext)			'フリー項目見出し
			SelectDataEach(ret, New NkyFreeKoumokuDac, userContext)			'フリー項目

			' Of the DACs from here on, DeleteInsertData rewrites only NkyKoyouKbnCalenderDac,
			' plus NkyShainRyoritsuDac when ShainRyoritsuFlg is set. The rest are loaded here but
			' not written back by this class.
			SelectDataEach(ret, New NkyKoyouRyoritsuDac, userContext)		'雇用料率
			SelectDataEach(ret, New NkyKoyouKbnCalenderDac, userContext)	'雇用別カレンダー
			SelectDataEach(ret, New NkyShainToukyuRirekiDac, userContext)	'社員等級履歴
			SelectDataEach(ret, New NkyShainRyoritsuDac, userContext)		'社員料率
			SelectDataEach(ret, New CmmKomonsakiInfoDac, userContext)		'顧問先情報

			SelectDataEach(ret, New NkyCommonTodofukenDac, userContext)		'都道府険情報
			SelectDataEach(ret, New NkyCommonRyoritsuDac, userContext)		'共通料率

			Return ret

		Catch ex As Exception
			'DataAccess層で補足した例外は、すべてPap05DBExceptionに移し変えます
			Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
		End Try
	End Function

	'********************************************************************************
	'* [機能]取得各データ
	'* [戻値]なし
	'********************************************************************************
	Private Sub SelectDataEach(ByVal resultData As NkyBasicInfoResultData,
							   ByVal dac As INkyDac,
							   ByVal userContext As Data.NkyUserContextData)
		Dim ds As DataSet

		' Connection and transaction are passed as Nothing, so each DAC takes its no-connection
		' path and the reads are not grouped into one transaction.
		ds = dac.SelectInfo(userContext.JimushoID, _
									userContext.Komonsaki.NaibuID, _
									Nothing, _
									Nothing, _
									userContext.SubSystemVersion)

		' The TypeDataSetId string picks the target property. An id not listed here leaves
		' resultData untouched and the loaded DataSet is dropped. DirectCast throws
		' InvalidCastException if the DAC returns a DataSet of another type.
		Select Case dac.TypeDataSetId
			Case "NkyBasicInfoData"
				resultData.NkyBasicInfoData = DirectCast(ds, NkyBasicInfoData)

			Case "NkyKoyouKbnData"
				resultData.NkyKoyouKbnData = DirectCast(ds, NkyKoyouKbnData)
			Case "NkyShikyuKbnData"
				resultData.NkyShikyuKbnData = DirectCast(ds, NkyShikyuKbnData)

			Case "NkyKyuyoShikyubiData"
				resultData.NkyKyuyoShikyubiData = DirectCast(ds, NkyKyuyoShikyubiData)
			Case "NkyShoyoShikyubiData"
				resultData.NkyShoyoShikyubiData = DirectCast(ds, NkyShoyoShikyubiData)

			Case "NkyShainInfoData"
				resultData.NkyShainInfoData = DirectCast(ds, NkyShainInfoData)

			Case "NkyRyoritsuData"
				resultData.NkyRyoritsuData = DirectCast(ds, NkyRyoritsuData)

			Case "NkyHokenData"
				resultData.NkyHokenData = DirectCast(ds, NkyHokenData)
			Case "NkyJigyoshoData"
				resultData.NkyJigyoshoData = DirectCast(ds, NkyJigyoshoData)

			Case "NkyCalenderData"
				resultData.NkyCalenderData = DirectCast(ds, NkyCalenderData)

			Case "NkyFreeMidashiData"
				resultData.NkyFreeMidashiData = DirectCast(ds, NkyFreeMidashiData)
			Case "NkyFreeKoumokuData"
				resultData.NkyFreeKoumokuData = DirectCast(ds, NkyFreeKoumokuData)

			Case "NkyKoyouRyoritsuData"
				' The NkyKoyouRyoritsuData result goes into the property named KoyouRyoritsuData,
				' without the Nky prefix.
				resultData.KoyouRyoritsuData = DirectCast(ds, NkyKoyouRyoritsuData)
			Case "NkyKoyouKbnCalenderData"
				resultData.NkyKoyouKbnCalenderData = DirectCast(ds, NkyKoyouKbnCalenderData)
			Case "NkyShainToukyuRirekiData"
				resultData.NkyShainToukyuRirekiData = DirectCast(ds, NkyShainToukyuRirekiData)
			Case "NkyShainRyoritsuData"
				resultData.NkyShainRyoritsuData = DirectCast(ds, NkyShainRyoritsuData)
			Case "CmmKomonsakiInfoData"
				resultData.CmmKomonsakiInfoData = DirectCast(ds, CmmKomonsakiInfoData)

			Case "NkyCommonTodofukenData"
				resultData.NkyCommonTodofukenData = DirectCast(ds, NkyCommonTodofukenData)

			Case "NkyCommonRyoritsuData"
				' No cast here, so this property receives whatever DataSet type the DAC returns.
				resultData.NkyCommonRyoritsuData = ds
		End Select
	End Sub
#End Region
#Region "更新"
	'********************************************************************************
	'* [機能]削除/ｲﾝｻｰﾄ
	'* [戻値]なし
	'********************************************************************************
	Public Function DeleteInsertData(
						ByVal userContext As Data.NkyUserContextData,
						ByVal nkyResult As NkyBasicInfoResultData,
						ByVal con As SqlClient.SqlConnection,
						ByVal trans As SqlClient.SqlTransaction) _
						As Data.NkyBasicInfoResultData

		' ikatuDac runs the bulk follow-up updates and dac runs the UpdateData calls further down.
		' Both use the same con and trans as the table rewrites, so all of it commits or rolls
		' back together under the caller.
		Dim ikatuDac As New NkyBasicInfoIkatsuUpdDac
		Dim dac As New NkyShahoCalcDac

		' Each call replaces the stored rows of one table with the rows held in nkyResult. A table
		' whose DataSet is absent from nkyResult is skipped and keeps its rows. There is no Try
		' here, so any failure propagates, and rolling back trans is left to the caller.
		DeleteInsertDataEach(nkyResult, New NkyBasicInfoDac, userContext, con, trans)		'基本情報

		DeleteInsertDataEach(nkyResult, New NkyKoyouKbnDac, userContext, con, trans)		'雇用区分
		DeleteInsertDataEach(nkyResult, New NkyShikyuKbnDac, userContext, con, trans)		'支給区分
		DeleteInsertDataEach(nkyResult, New NkyKyuyoShikyubiDac, userContext, con, trans)	'給与支給基準日
		DeleteInsertDataEach(nkyResult, New NkyShoyoShikyubiDac, userContext, con, trans)	'賞与支給基準日
		DeleteInsertDataEach(nkyResult, New NkyShainInfoDac, userContext, con, trans)		'社員（賞与控除計算基準人数）

		DeleteInsertDataEach(nkyResult, New NkyRyoritsuDac, userContext, con, trans)		'料率、等級（料率名称）

		DeleteInsertDataEach(nkyResult, New NkyHokenDac, userContext, con, trans)			'健康保険
		DeleteInsertDataEach(nkyResult, New NkyJigyoshoDac, userContext, con, trans)		'事業所

		DeleteInsertDataEach(nkyResult, New NkyCalenderDac, userContext, con, trans)		'カレンダー

		DeleteInsertDataEach(nkyResult, New NkyFreeMidashiDac, userContext, con, trans)		'フリー項目見出し
		DeleteInsertDataEach(nkyResult, New NkyFreeKoumokuDac, userContext, con, trans)		'フリー項目
		DeleteInsertDataEach(nkyResult, New NkyKoyouKbnCalenderDac, userContext, con, trans)		'雇用別カレンダー

		' These rows are rewritten only when ShainRyoritsuFlg is True; otherwise the stored rows
		' stay as they are, even if nkyResult holds that DataSet.
		If nkyResult.ShainRyoritsuFlg = True Then
			DeleteInsertDataEach(nkyResult, New NkyShainRyoritsuDac, userContext, con, trans)		'社員料率
		End If

		'共通処理
		If nkyResult.ShainCodeFlg = 1 Then
			' ShainCodeFlg is compared with 1, so any other value, including 0, skips the update.
			' The same holds for KyuyoShikyuBiFlg and ShoyoShikyuBiFlg below, each deciding its
			' own update independently.
			ikatuDac.UpdShainCode(userContext.JimushoID, _
									userContext.Komonsaki.NaibuID, _
									userContext.User.UserID, _
									con, _
									trans)
		End If
		Dim i As Integer
		' The flags are 0-based but the ID sent is i + 1. With flags {0, 1, 0}, UpdShikyuKbnID
		' runs once, with ID 2. Length is read directly, so the array must not be Nothing.
		For i = 0 To nkyResult.ShikyuKbnDeleteFlg.Length - 1
			If nkyResult.ShikyuKbnDeleteFlg(i) = 1 Then
				ikatuDac.UpdShikyuKbnID(userContext.JimushoID, _
										userContext.Komonsaki.NaibuID, _
										i + 1, _
										userContext.User.UserID, _
										con, _
										trans)
			End If
		Next
		If nkyResult.KyuyoShikyuBiFlg = 1 Then
			ikatuDac.UpdShainKyuyoShikyubi(userContext.JimushoID, _
									userContext.Komonsaki.NaibuID, _
									userContext.User.UserID, _
									con, _
									trans)
		End If
		If nkyResult.ShoyoShikyuBiFlg = 1 Then
			ikatuDac.UpdShainShoyoShikyubi(userContext.JimushoID, _
									userContext.Komonsaki.NaibuID, _
									userContext.User.UserID, _
									con, _
									trans)
		End If
		If nkyResult.IsNeedShortTimeWorkKubunInitialize Then
			'短時間労働者区分を初期化する
			ikatuDac.InitializeShortTimeWorkKubun(userContext.JimushoID, _
													userContext.Komonsaki.NaibuID, _
													userContext.User.UserID, _
													con, _
													trans)
		End If

		' Same 0-based to 1-based mapping as above. Each flagged employment category i + 1 gets
		' five updates, UpdKyuyoKeisanShiki through UpdShoyoLayout, in that order, all with the
		' same ID.
		For i = 0 To nkyResult.KoyoKbnDeleteFlg.Length - 1
			If nkyResult.KoyoKbnDeleteFlg(i) = 1 Then
				ikatuDac.UpdKyuyoKeisanShiki(userContext.JimushoID, _
											userContext.Komonsaki.NaibuID, _
											i + 1, _
											userContext.User.UserID, _
											con, _
											trans)
				ikatuDac.UpdKyuyoKeisanUchiwake(userContext.JimushoID, _
											userContext.Komonsaki.NaibuID, _
											i + 1, _
											userContext.User.UserID, _
											con, _
											trans)
				ikatuDac.UpdKyuyoKeisanTable(userContext.JimushoID, _
											userContext.Komonsaki.NaibuID, _
											i + 1, _
											userContext.User.UserID, _
											con, _
											trans)
				ikatuDac.UpdKyuyoLayout(userContext.JimushoID, _
											userContext.Komonsaki.NaibuID, _
											i + 1, _
											userContext.User.UserID, _
											con, _
											trans)
				ikatuDac.UpdShoyoLayout(userContext.JimushoID, _
											userContext.Komonsaki.NaibuID, _
											i + 1, _
											userContext.User.UserID, _
											con, _
											trans)
			End If
		Next

		'社会保険計算特例
		If nkyResult.ShahoCalcTokusoFlg = True Then
			' This branch passes code "2" and the ShainHokenFlg branch passes "3". Both use
			' GyomuDate formatted as yyyyMMdd and leave the argument after the code at its
			' default. If both flags are set, both calls run, with "2" first.
			dac.UpdateData(userContext.JimushoID, _
						   userContext.Komonsaki.NaibuID, _
						   con, _
						   trans, _
						   userContext.SubSystemVersion, _
						   userContext.GyomuDate.ToString(STR_FORMATYMD), _
						   "2", _
						   , _
						   userContext.User.UserID)

		End If
		If nkyResult.ShainHokenFlg = 1 Then
			dac.UpdateData(userContext.JimushoID, _
						   userContext.Komonsaki.NaibuID, _
						   con, _
						   trans, _
						   userContext.SubSystemVersion, _
						   userContext.GyomuDate.ToString(STR_FORMATYMD), _
						   "3", _
						   , _
						   userContext.User.UserID)
		End If

		' Runs on every save, regardless of any flag, after all other updates, with GyomuDate
		' formatted as yyyyMMdd.
		ikatuDac.UpdateKeisanShikiUseFlg(userContext.JimushoID, _
										userContext.Komonsaki.NaibuID, _
										userContext.GyomuDate.ToString(STR_FORMATYMD), _
										userContext.User.UserID, _
										con, _
										trans)

	End Function

	'********************************************************************************
	'* [機能]削除/ｲﾝｻｰﾄ
	'* [戻値]なし
	'********************************************************************************
	Private Sub DeleteInsertDataEach(ByVal resultData As NkyBasicInfoResultData,
									   ByVal dac As INkyDac,
									   ByVal userContext As Data.NkyUserContextData,
									   ByVal con As SqlClient.SqlConnection,
									   ByVal trans As SqlClient.SqlTransaction)

		Dim ds As DataSet

		' FindDataset is keyed by the same TypeDataSetId that SelectDataEach uses, so a DAC and
		' its DataSet are paired by that string alone.
		ds = resultData.FindDataset(dac.TypeDataSetId)
		' Nothing means this table was not supplied. Returning before DeleteInfo keeps its
		' existing rows from being removed.
		If ds Is Nothing Then
			Exit Sub
		End If

		' Delete runs before insert, so the rows in ds replace whatever DeleteInfo removes for
		' this JimushoID and NaibuID instead of being added beside them.
		dac.DeleteInfo(userContext.JimushoID, _
						userContext.Komonsaki.NaibuID, _
						con, _
						trans, _
						userContext.SubSystemVersion)

		dac.InsertInfo(ds, _
						con, _
						trans, _
						userContext.SubSystemVersion, _
						userContext.User.UserID)

	End Sub
#End Region
End Class
