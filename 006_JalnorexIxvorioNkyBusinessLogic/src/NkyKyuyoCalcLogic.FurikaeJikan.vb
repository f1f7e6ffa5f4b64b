' Gathers, for each pay-detail row in calcData, the related rows from the other tables, and hands
' each match to UpdateFurikaeJikan, which does the actual update. Most matching uses the composite
' key KyuyoKubun, KJNo and SeisanCount. The exception is the employee rows, which match on KojinNo
' and must also have TekiyoYM equal to tekiyoDate. The value GetYuukyuKanzanJikan returns for
' basicInfoData is read once, before any matching, and passed unchanged to every call. The whole
' join is turned into a list before the first update runs, so the matched set stays fixed while
' rows are being updated.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiKintaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData

Partial Public Class NkyKyuyoCalcLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "有給休暇繰越"

    ''' <summary>
    ''' 有給休暇の前月・当月振替時間を更新します
    ''' </summary>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <remarks></remarks>
    Private Sub UpdateZengetsuTogetsuFurikaeJikan(ByVal tekiyoDate As String, _
             ByVal calcData As T_NkyKyuyoMeisaiDataTable, _
             ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
             ByVal calcKintaiData As T_NkyKyuyoMeisaiKintaiDataTable, _
             ByVal shainInfoData As M_NkyShainInfoDataTable, _
             ByVal basicInfoData As M_NkyBasicInfoDataTable)

        ' A detail row is skipped unless it has both of these: a past-month row whose
        ' KeisanKomokuShisakiString equals NkyYukyuCalcKomokuShisaki, and an employee row for
        ' tekiyoDate, because both are inner joins. The KEISAN_KBN_YUKYU attendance row is an
        ' outer join, as are the four kyuyoMonths rows picked by KCKKomokuNo
        ' (KCK_KOMOKU_ZENGETSU_KURIKOSHI, KCK_KOMOKU_TOGETSU_HASSEI, KCK_KOMOKU_ZENGETSU_FURIKAE,
        ' KCK_KOMOKU_TOGETSU_FURIKAE), so any of these that is missing reaches UpdateFurikaeJikan
        ' as Nothing. When several rows match on one side, each combination makes its own call.
        ' For example, two employee rows for one KojinNo and month give two calls for that detail
        ' row.
        Dim yuukyuKanzanJikan As Decimal = GetYuukyuKanzanJikan(basicInfoData)

        ' 有給月次の勤怠データ
        Dim kyuyoMonths As List(Of DataRow) = (From row In calcKintaiData _
                                                Where row.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KCKKeisanKbn.ToString()) = CNkyCommon.KEISAN_KBN_YUKYU_TUKI).ToList()

        ' 明細ごとに過去月データ・勤怠データ・社員情報を結合して振替時間を更新する
        Call (From meisai In calcData _
              Join kako In (From hantei In kakotsukiData _
                            Where hantei.KeisanKomokuShisakiString = CNkyYukyuKankanDetail.NkyYukyuCalcKomokuShisaki) _
                  On meisai.KyuyoKubun Equals kako.KyuyoKubun _
                  And meisai.KJNo Equals kako.KJNo _
                  And meisai.SeisanCount Equals kako.SeisanCount _
              Group Join kintai In (From row In calcKintaiData _
                                    Where row.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KCKKeisanKbn.ToString()) = CNkyCommon.KEISAN_KBN_YUKYU) _
                  On meisai.KyuyoKubun Equals kintai.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KyuyoKubun.ToString()) _
                  And meisai.KJNo Equals kintai.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KJNo.ToString()) _
                  And meisai.SeisanCount Equals kintai.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.SeisanCount.ToString()) _
                  Into kintaiData = Group _
              From kinRow In kintaiData.DefaultIfEmpty() _
              Group Join zenKuri In (From row In kyuyoMonths _
                                     Where row.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KCKKomokuNo.ToString()) = CNkyCommon.KCK_KOMOKU_ZENGETSU_KURIKOSHI) _
                  On meisai.KyuyoKubun Equals zenKuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KyuyoKubun.ToString()) _
                  And meisai.KJNo Equals zenKuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KJNo.ToString()) _
                  And meisai.SeisanCount Equals zenKuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.SeisanCount.ToString()) _
                  Into zenKuriData = Group _
              From zenKuriRow In zenKuriData.DefaultIfEmpty() _
              Group Join toHassei In (From row In kyuyoMonths _
                                      Where row.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KCKKomokuNo.ToString()) = CNkyCommon.KCK_KOMOKU_TOGETSU_HASSEI) _
                  On meisai.KyuyoKubun Equals toHassei.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KyuyoKubun.ToString()) _
                  And meisai.KJNo Equals toHassei.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KJNo.ToString()) _
                  And meisai.SeisanCount Equals toHassei.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.SeisanCount.ToString()) _
                  Into toHasseiData = Group _
              From toHasseiRow In toHasseiData.DefaultIfEmpty() _
              Group Join zenFuri In (From row In kyuyoMonths _
                                     Where row.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KCKKomokuNo.ToString()) = CNkyCommon.KCK_KOMOKU_ZENGETSU_FURIKAE) _
                  On meisai.KyuyoKubun Equals zenFuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KyuyoKubun.ToString()) _
                  And meisai.KJNo Equals zenFuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KJNo.ToString()) _
                  And meisai.SeisanCount Equals zenFuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.SeisanCount.ToString()) _
                  Into zenFuriData = Group _
              From zenFuriRow In zenFuriData.DefaultIfEmpty() _
              Group Join toFuri In (From row In kyuyoMonths _
                                    Where row.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KCKKomokuNo.ToString()) = CNkyCommon.KCK_KOMOKU_TOGETSU_FURIKAE) _
                  On meisai.KyuyoKubun Equals toFuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KyuyoKubun.ToString()) _
                  And meisai.KJNo Equals toFuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.KJNo.ToString()) _
                  And meisai.SeisanCount Equals toFuri.Field(Of Integer)(NkyKyuyoMeisaiKintaiData.Fields.SeisanCount.ToString()) _
                  Into toFuriData = Group _
              From toFuriRow In toFuriData.DefaultIfEmpty() _
              Group Join shain In (From row In shainInfoData _
                                   Where row.TekiyoYM = tekiyoDate) _
                  On meisai.KojinNo Equals shain.KojinNo _
                  Into shainData = Group _
              From shainRow In shainData _
             ).ToList().ForEach(Sub(row) UpdateFurikaeJikan(row.meisai, row.kako, row.kinRow, _
                                                             row.zenKuriRow, row.toHasseiRow, _
                                                             row.zenFuriRow, row.toFuriRow, _
                                                             row.shainRow, yuukyuKanzanJikan, tekiyoDate))
    End Sub
#End Region

End Class
