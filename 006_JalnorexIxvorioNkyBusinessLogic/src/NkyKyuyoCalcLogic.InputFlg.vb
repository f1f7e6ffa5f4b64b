' Two private salary-calculation steps rewrite rows of the caller's typed DataTables in place,
' each by joining tables with LINQ and then assigning columns on the matched rows.
' UpdateTaniHenkou copies TANI_HENKOU_TEATE from JIKAN_KBN rows onto attendance rows whose input
' unit price categories include TaniInputKbn.Ten. UpdateInputFlg works on employees whose
' KYUYO_KEISANKBN is Average or Fix in the given month. For each, it overwrites the statement's
' input unit price categories from the matching judgement row and sets all 35 input flags to
' UpdateKyuyo. Neither method returns a value, so callers see the results only through the rows
' they passed in.
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyKyuyoCalcLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "単位変更手当を更新"

    ''' <summary>
    ''' 単位変更手当を更新
    ''' </summary>
    ''' <param name="calcKintaiData">計算用勤怠データ</param>
    ''' <param name="kakotsukiData">過月データ</param>
    ''' <param name="jikanKbnData">時間区分</param>
    ''' <param name="basicInfoData">社員基本データ</param>
    ''' <remarks>計算用勤怠データに設定された手当単位を単位変更手当に設定する。</remarks>
    Private Sub UpdateTaniHenkou(ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable,
                                 ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                                 ByVal jikanKbnData As CNkyKyuyoJikanKbnData.C_NkyKyuyoJikanKbnDataTable,
                                 ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable)

        ' 計算不要の過月データを除外
        Dim filteredKakotsukiData = From cd As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow In kakotsukiData
                                    Select cd
        ' Anonymous types with Key fields compare by value, so the first join matches on all three
        ' categories at once. CInt converts the attendance row's INPUT_ columns to Integers for
        ' comparison with the judgement row, and throws if a value cannot be converted. The second
        ' join needs KOUMOKU_CD to equal HANTEI_JIKAN_KBN and JIKYU_KBN, TANI_KBN and KINTAI_KBN
        ' to agree. Only rows with a non-null TANI_HENKOU_TEATEN where either input unit price
        ' category equals Ten remain.
        Dim query = From kkRow In calcKintaiData
                    Join cdRow In filteredKakotsukiData
                        On New With {Key .JIKYU_KBN = CInt(kkRow.INPUT_JIKYU_KBN), Key .TANKA_KBN1 = CInt(kkRow.INPUT_TANKA_KBN1), Key .TANKA_KBN2 = CInt(kkRow.INPUT_TANKA_KBN2)} Equals
                           New With {Key .JIKYU_KBN = cdRow.JIKYU_KBN, Key .TANKA_KBN1 = cdRow.TANKA_KBN1, Key .TANKA_KBN2 = cdRow.TANKA_KBN2}
                    Join jkRow In jikanKbnData
                        On cdRow.KOUMOKU_CD Equals jkRow.HANTEI_JIKAN_KBN _
                        And kkRow.INPUT_JIKYU_KBN Equals jkRow.JIKYU_KBN _
                        And kkRow.TANI_KBN Equals jkRow.TANI_KBN _
                        And kkRow.KINTAI_KBN Equals jkRow.KINTAI_KBN
                    Where Not jkRow.IsTANI_HENKOU_TEATENNull AndAlso
                            (kkRow.INPUT_TANKA_KBN1 = NkyConst.Kyuyo.TaniInputKbn.Ten OrElse
                             kkRow.INPUT_TANKA_KBN2 = NkyConst.Kyuyo.TaniInputKbn.Ten)
                    Select kkRow, cdRow, jkRow
        ' ToList runs the whole join before any row is written and provides the List.ForEach used
        ' here. An attendance row that matches several judgement or JIKAN_KBN rows is visited once
        ' per match, so the value from the last match is the one kept.
        query.ToList.ForEach(
            Sub(joinData)
                ' Writes directly into the caller's attendance row; no rows are added or removed.
                joinData.kkRow.TANI_HENKOU_TEATE = joinData.jkRow.TANI_HENKOU_TEATE
            End Sub)

    End Sub

#End Region

#Region " 給与計算：入力フラグ更新 "
    ''' <summary>
    ''' 休暇体系が「標準」「変形」の時、対象月の入力フラグを全て「1：入力」に設定
    ''' </summary>
    ''' <param name="tekiyoDate">対象月</param>
    ''' <param name="shikyubiData">支給日データ</param>
    ''' <param name="kakotsukiData">過月データ</param>
    ''' <param name="calcData">給与明細データ</param>
    ''' <remarks>特別休暇が有給設定の場合も、基本時間は「休暇時間」に含まないため、入力フラグは「1：入力」にする。</remarks>
    Private Sub UpdateInputFlg(ByVal tekiyoDate As String,
                               ByVal shikyubiData As Nky.Data.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable,
                               ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                               ByVal calcData As Nky.Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable)

        ' Keeps only judgement rows for curFunc.CalcSagaku whose SHORI_KBN, JIKYU_KBN and
        ' TANKA_KBN1 are all 0. Because TANKA_KBN1 must be 0 here, the later copy into
        ' INPUT_TANKA_KBN1 always writes 0.
        Dim filterdKakotsuki As IEnumerable(Of CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow) =
            From hanteiRow As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow In kakotsukiData
            Where hanteiRow.KOUMOKU_CD = curFunc.CalcSagaku
            Where hanteiRow.SHORI_KBN = 0
            Where hanteiRow.JIKYU_KBN = 0
            Where hanteiRow.TANKA_KBN1 = 0

        ' Links each pay-date row to the filtered judgement rows with the same NENGETSU_KBN and to
        ' statement rows for the same SHAIN_NO, then requires the judgement and statement rows to
        ' share SHISHO_CD. TEKIYOU_YM is compared to tekiyoDate as a string, so both must use the
        ' same format. Employees on any KYUYO_KEISANKBN other than Average or Fix leave their
        ' statement rows untouched.
        Dim query = From shikyubiRow In shikyubiData
                    Join kakotsukiRow In filterdKakotsuki
                      On shikyubiRow.NENGETSU_KBN Equals kakotsukiRow.NENGETSU_KBN
                    Join meisaiRow In calcData
                      On shikyubiRow.SHAIN_NO Equals meisaiRow.SHAIN_NO
                    Where kakotsukiRow.SHISHO_CD = meisaiRow.SHISHO_CD
                    Where shikyubiRow.TEKIYOU_YM = tekiyoDate
                    Where shikyubiRow.KYUYO_KEISANKBN = NkyConst.Kyuyo.KyuyoKeisanKbn.Average OrElse
                        shikyubiRow.KYUYO_KEISANKBN = NkyConst.Kyuyo.KyuyoKeisanKbn.Fix
                    Select shikyubiRow, kakotsukiRow, meisaiRow

        ' The join is again fully evaluated before writing. A statement row matched by several
        ' judgement rows is rewritten on each match and ends with the last match's TANKA_KBN2.
        query.ToList.ForEach(
                  Sub(joinData)
                      joinData.meisaiRow.INPUT_TANKA_KBN1 = joinData.kakotsukiRow.TANKA_KBN1   'KIHON_KYUYOのフラグではなくこちらの単価区分1を採用。
                      joinData.meisaiRow.INPUT_TANKA_KBN2 = joinData.kakotsukiRow.TANKA_KBN2   'この場合曜日差設定された単価区分2によって、標準、変形という区分で計算することが起きる

                      ' Every flag from INPUT_KBN001 through INPUT_KBN035 gets the same value, one
                      ' assignment per column, so a new flag column would need its own line here.
                      joinData.meisaiRow.INPUT_KBN001 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN002 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN003 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN004 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN005 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN006 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN007 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN008 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN009 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN010 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN011 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN012 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN013 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN014 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN015 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN016 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN017 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN018 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN019 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN020 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN021 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN022 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN023 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN024 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN025 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN026 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN027 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN028 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN029 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN030 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN031 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN032 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN033 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN034 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                      joinData.meisaiRow.INPUT_KBN035 = NkyConst.Kyuyo.InputFlg.UpdateKyuyo
                  End Sub)
    End Sub
#End Region

End Class
