' Computes the taxable payment amount for each pay-calculation payment row and stores it back into
' that row. It matches each row with past-month judgment data, employee info valid on the given
' date, pay detail rows and commuting non-tax data. It then adds the taxable commuting detail
' amounts to the base payment amount. Changes are committed to the table before the method
' returns.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Common.Data.CommonConstantData
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyTsukinKbnData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyTsukinhiHikazeiCalcData

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "計算結果更新処理"

#Region "給与支給額の更新"

    ''' <summary>
    ''' 課税対象支給額の設定
    ''' </summary>
    ''' <param name="kyuyoCalcShikyuData">給与計算支給データ</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="shainInfoData">社員情報データ</param>
    ''' <param name="tsukinKubunData">通勤区分マスタデータ</param>
    ''' <param name="tsukinHikazeiData">通勤費非課税計算データ</param>
    ''' <param name="kyuyoMeisaiData">給与明細データ</param>
    Private Sub UpdateKyuyoCalcShikyuShikyuKazeiTaisho(ByVal kyuyoCalcShikyuData As T_NkyKyuyoMeisaiShikyuDataTable, _
                                                       ByVal tekiyoDate As String, _
                                                       ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable, _
                                                       ByVal shainInfoData As M_NkyShainInfoDataTable, _
                                                       ByVal tsukinKubunData As M_NkyTsukinKbnDataTable, _
                                                       ByVal tsukinHikazeiData As C_NkyTsukinhiHikazeiCalcDataTable, _
                                                       ByVal kyuyoMeisaiData As T_NkyKyuyoMeisaiDataTable)

        ' Every join here works as an inner join, because each Group Join is flattened with a From
        ' clause, so a payment row is skipped if any source has no match. One output row is
        ' produced per matching combination of past-month, employee-info, detail and commuting
        ' rows. The employee-info filter compares TekiyoYmd with tekiyoDate as strings. The count
        ' key comes from CalcMaxKaisuByKyuyoCalcHSKbn using the shared tsukinKbn_ field.
        Dim rows = From kyuyoCalcShikyu In kyuyoCalcShikyuData.AsEnumerable _
                   Let kaishaCode = kyuyoCalcShikyu.Field(Of Integer)("KaishaCode") _
                   Let shainNo = kyuyoCalcShikyu.Field(Of Integer)("ShainNo") _
                   Let sakuseiKaisu = CalcMaxKaisuByKyuyoCalcHSKbn(kyuyoCalcShikyu.Field(Of Integer)("SakuseiKaisu"), Me.tsukinKbn_, kyuyoCalcShikyu.Field(Of Integer)("KeisanKaisu")) _
                   Join kakotsuki In kakotsukiData.AsEnumerable.Where(Function(kakotsukiRow) kakotsukiRow.SiteiShikyuShimeNissu = ShiteiShikyuShimeNissu_Shikyubi_Kintsuki) _
                       On kaishaCode Equals kakotsuki.KaishaCode _
                       And shainNo Equals kakotsuki.ShainNo _
                       And sakuseiKaisu Equals kakotsuki.SakuseiKaisu _
                   Group Join shainInfo In shainInfoData.AsEnumerable.Where(Function(shainInfoRow) shainInfoRow.TekiyoYmd <= tekiyoDate) _
                       On shainNo Equals shainInfo.ShainNoKyuyo _
                       Into groupShainInfo = Group _
                   From shainInfo In groupShainInfo _
                   Group Join kyuyoMeisai In kyuyoMeisaiData.AsEnumerable _
                       On kaishaCode Equals kyuyoMeisai.KaishaCode _
                       And shainInfo.SkhHkhyktsKaishaCode Equals kyuyoMeisai.SkhhKaishaCode _
                       And shainNo Equals kyuyoMeisai.ShainNo _
                       Into groupKyuyoMeisai = Group _
                   From kyuyoMeisai In groupKyuyoMeisai _
                   Group Join tsukinHikazei In tsukinHikazeiData.AsEnumerable _
                       On kaishaCode Equals tsukinHikazei.KaishaCode _
                       And shainNo Equals tsukinHikazei.ShainNo _
                       And sakuseiKaisu Equals tsukinHikazei.SakuseiKaisu _
                       Into groupTsukinHikazei = Group _
                   From tsukinHikazei In groupTsukinHikazei _
                   Where kakotsuki.SiteiSeikyuShimeNissu <> ShiteiSeikyuShimeNissu_Shikyubi_Kintsuki

        ' When a payment row appears in several output rows, it is assigned once per output row
        ' and the last assignment stays. For example, two employee-info rows with different
        ' SkhHkhyktsKaishaCode values can give different detail groups.
        rows.ToList.ForEach(Sub(row)
                                ' The sum uses every detail row in the group whose commuting
                                ' category has KazeiKbnK equal to Kazei_Kazeisho, and Sum gives 0
                                ' when none match. For example, TsukishoShikyugaku 20000 with a
                                ' taxable detail of 5000 and a non-taxable detail of 3000 gives
                                ' 25000.
                                kyuyoCalcShikyuData.GetRowFromDataRow(row.kyuyoCalcShikyu).KazeiTaishoShikyugaku = _
                                row.tsukinHikazei.TsukishoShikyugaku + (From meisai In row.groupKyuyoMeisai _
                                                                        Join tsukinKubun In tsukinKubunData.AsEnumerable _
                                                                        On meisai.TsukinKbn Equals tsukinKubun.TsukinKbn _
                                                                        Where tsukinKubun.KazeiKbnK = Kazei_Kazeisho _
                                                                        Select meisai.Kingaku).Sum()
                            End Sub)

        ' AcceptChanges marks the updated rows as Unchanged, so a later adapter update would not
        ' see these assignments as modifications.
        kyuyoCalcShikyuData.AcceptChanges()

    End Sub
#End Region

#End Region

End Class
