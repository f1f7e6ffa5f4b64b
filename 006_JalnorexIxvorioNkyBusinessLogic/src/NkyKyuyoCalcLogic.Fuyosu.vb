Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

'----------------------------------------------------------------
' 給与計算を行うクラスです.
'----------------------------------------------------------------
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

    '----------------------------------------------------------------
    ' 給与計算データの付与者情報を更新します.
    '----------------------------------------------------------------
    Private Sub UpdateKyuyoCalcFuyosu(
        ByVal userContext As NkyUserContextData,
        ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable,
        ByVal tekiyoDate As String,
        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
        ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable,
        ByVal shainHaigushaData As NkyShainHaigushaData.M_NkyShainHaigushaDataTable,
        ByVal shainFuyoshaData As NkyShainFuyoshaData.M_NkyShainFuyoshaDataTable)

        ' Only item rows that match a rule on RETSU, CHOHYO_SHUBETSU and HAKKO_KBN go on;
        ' deleted rules are left out. Field(Of Integer) throws if a key column is DBNull.
        ' Only the latest info and spouse row with IDO_DATE up to tekiyoDate is used, every
        ' such dependent row is kept, and IDO_DATE is compared as a string.
        Call (From itemSlip In kyuyoCalcData.AsEnumerable() _
              Join kakotsuki In kakotsukiData.AsEnumerable().Where(Function(r) r.RowState <> DataRowState.Deleted) _
              On itemSlip.Field(Of Integer)("RETSU") Equals kakotsuki.Field(Of Integer)("RETSU") _
              And itemSlip.Field(Of Integer)("CHOHYO_SHUBETSU") Equals kakotsuki.Field(Of Integer)("CHOHYO_SHUBETSU") _
              And itemSlip.Field(Of Integer)("HAKKO_KBN") Equals kakotsuki.Field(Of Integer)("HAKKO_KBN") _
              Group Join shainInfoItem In shainInfoData.AsEnumerable().Where(Function(r) r.IDO_DATE <= tekiyoDate) _
              On itemSlip.Field(Of Integer)("KOJIN_NO") Equals shainInfoItem.Field(Of Integer)("KOJIN_NO") _
              Into shainInfos = Group _
              Let shainInfo = shainInfos.OrderByDescending(Function(r) r.IDO_DATE).FirstOrDefault() _
              Group Join shainHaigushaItem In shainHaigushaData.AsEnumerable().Where(Function(r) r.IDO_DATE <= tekiyoDate) _
              On itemSlip.Field(Of Integer)("KOJIN_NO") Equals shainHaigushaItem.Field(Of Integer)("KOJIN_NO") _
              Into shainHaigushas = Group _
              Let shainHaigusha = shainHaigushas.OrderByDescending(Function(r) r.IDO_DATE).FirstOrDefault() _
              Group Join shainFuyoshaItem In shainFuyoshaData.AsEnumerable().Where(Function(r) r.IDO_DATE <= tekiyoDate) _
              On itemSlip.Field(Of Integer)("KOJIN_NO") Equals shainFuyoshaItem.Field(Of Integer)("KOJIN_NO") _
              Into shainFuyoshas = Group _
              From shainFuyosha In shainFuyoshas.DefaultIfEmpty() _
              Group By KEISAN_KBN = kakotsuki.Field(Of Integer)("KEISAN_KBN"), _
                       RONRI_KBN1 = kakotsuki.Field(Of Integer)("RONRI_KBN1"), _
                       RONRI_KBN2 = kakotsuki.Field(Of Integer)("RONRI_KBN2") _
              Into Group).ToList().ForEach(
                  Sub(calcGroup)
                      ' An item row appears once for each of its matching dependent rows,
                      ' so it can be set more than once.
                      For Each calcRow In calcGroup.Group
                          ' shainInfo and shainHaigusha are Nothing when no record is valid at
                          ' tekiyoDate. The whole dependent group is passed, not the single
                          ' row.
                          Me.SetKyuyoCalcFuyosu(userContext,
                                                calcGroup.KEISAN_KBN,
                                                calcGroup.RONRI_KBN1,
                                                calcGroup.RONRI_KBN2,
                                                calcRow.itemSlip,
                                                calcRow.shainInfo,
                                                calcRow.shainHaigusha,
                                                calcRow.shainFuyoshas)
                      Next
                  End Sub)

        ' Every row becomes Unchanged here, so these updates no longer show up in GetChanges.
        kyuyoCalcData.AcceptChanges()

    End Sub

End Class
