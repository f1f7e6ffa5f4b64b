' Handles paid-leave carry-over for the payroll calculation class in two private steps. Each step
' joins the period's tables in memory and then walks the matches. The first step links
' attendance-detail rows to judgement, payroll-detail, payment-day master and employee master
' rows. It then derives fiscal-year values through CalculateToshidoKeisan, with separate branches
' for rows whose KakuteiShouninKbn equals C_KakuteiShouninKbn.NONE and for all others, and tests
' whether carry-over applies. The second step links employee master rows to judgement and
' payroll-detail rows by business number, employee number and payment count. Both steps read
' settings from the first basic info row and end by calling AcceptChanges on the table they
' walked.
Option Explicit On
Option Strict On
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess


Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "更新処理"

    ''' ============================================================================
    ''' <summary>
    ''' 項目設定：有休繰越日数に反映
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData"></param>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="kakotsukiData"></param>
    ''' <param name="kyuyoCalcData"></param>
    ''' <param name="shainKyuyoShikyubiData"></param>
    ''' <param name="shainInfoData"></param>
    ''' <param name="basicInfoData"></param>
    ''' <param name="kyuyoMeisaiKintaiTonenData"></param>
    ''' <param name="kyuyoMeisaiKintaiZennenData"></param>
    ''' ============================================================================
    Private Sub UpdateKomokuSetteiYukyuKurikoshiNissu( _
                        ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                        ByVal tekiyoDate As String, _
                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                        ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                        ByVal shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable, _
                        ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                        ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable, _
                        ByVal kyuyoMeisaiKintaiTonenData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                        ByVal kyuyoMeisaiKintaiZennenData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable)

        ' Settings come only from the first row of the basic info table. An empty table fails at
        ' this index before any join runs, and any extra rows are ignored.
        Dim yukyuKanzanJikan As String = basicInfoData(0).YuukyuKanzanJikan
        Dim yukyuKurikoshiKbn As String = basicInfoData(0).YuukyuKurikoshiKbn
        ' The query below runs only when ToList enumerates it. Payroll-detail rows are joined on
        ' SyainNO alone, and their JigyoNo is matched in the Where clause together with equal
        ' SiharaiKaisu, so the result equals a join on all three keys. Every combination of
        ' matching rows yields one tuple, so duplicate keys in any joined table repeat the loop
        ' body for the same attendance row. The employee master is narrowed to rows whose JigyoNo
        ' equals that of the first previous-year attendance row. That index is read for each
        ' employee row during enumeration, so an empty previous-year table fails once any employee
        ' row is present. zaisekiFlg is true only when KakuteiShouninKbn equals
        ' C_KakuteiShouninKbn.NONE.
        Dim yukyuKurikoshiNissu As String = basicInfoData(0).YuukyuKurikoshiNissu

        ' 今年と前年の勤休マスタ情報に共通が存在する場合に、今年のデータに該当する前年のデータを設定する処理
        ' マスタの整合性が取れている前提
        Dim joinShainKintai = From kyuyoCalcKintai In DirectCast(kyuyoCalcKintaiData, DataTable) _
                              Let jigyoNo = CInt(kyuyoCalcKintai("JigyoNo")) _
                              Let sosikiCD = CInt(kyuyoCalcKintai("SosikiCD")) _
                              Let syainNO = CInt(kyuyoCalcKintai("SyainNO")) _
                              Let nendo = CStr(kyuyoCalcKintai("Nendo")) _
                              Let kakuteiShouninKbn = CStr(kyuyoCalcKintai("KakuteiShouninKbn")) _
                              Let zaisekiFlg = (kakuteiShouninKbn = C_KakuteiShouninKbn.NONE) _
                              Join kakotsukiHantei In kakotsukiData _
                              On jigyoNo Equals CInt(kakotsukiHantei.JigyoNo) _
                              And sosikiCD Equals CInt(kakotsukiHantei.SosikiCD) _
                              And syainNO Equals CInt(kakotsukiHantei.SyainNO) _
                              Join kyuyoCalc In kyuyoCalcData _
                              On syainNO Equals CInt(kyuyoCalc.SyainNO) _
                              Join shainKyuyoShikyubi In shainKyuyoShikyubiData _
                              On jigyoNo Equals CInt(shainKyuyoShikyubi.JigyoNo) _
                              And sosikiCD Equals CInt(shainKyuyoShikyubi.SosikiCD) _
                              And syainNO Equals CInt(shainKyuyoShikyubi.SyainNO) _
                              Join shainInfo In (From shainInfoFilter In shainInfoData _
                                                 Where CInt(shainInfoFilter.JigyoNo) = CInt(kyuyoMeisaiKintaiZennenData(0).JigyoNo)) _
                              On jigyoNo Equals CInt(shainInfo.JigyoNo) _
                              And syainNO Equals CInt(shainInfo.SyainNO) _
                              Where jigyoNo = CInt(kyuyoCalc.JigyoNo) _
                              AndAlso CInt(kakotsukiHantei.SiharaiKaisu) = CInt(kyuyoCalc.SiharaiKaisu)

        ' 該当する前年のデータを設定する
        joinShainKintai.ToList.ForEach(Sub(kyuyoCalcKintai)

                                           ' 社員情報マスタを取得
                                           Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow = kyuyoCalcKintai.shainInfo

                                           ' 社員給与支給日マスタを取得
                                           Dim shainKyuyoShikyubiRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow = kyuyoCalcKintai.shainKyuyoShikyubi


                                           ' 項目5:前年分有給繰越日数
                                           Dim nenzanKaishibi As String = String.Empty
                                           ' For in-service rows the start value depends on the
                                           ' contract-end year compared with the first four
                                           ' characters of tekiyoDate, parsed as a year. With
                                           ' tekiyoDate starting "2024": an end year of 2023 gives
                                           ' "2022", an end year of 2024 gives the contract-start
                                           ' year plus one (2020 gives "2021"), and an end year of
                                           ' 2026 gives "2026". CalculateToshidoKeisan results are
                                           ' passed through CInt, so they must be numeric strings.
                                           ' For other rows the value is simply the year computed
                                           ' from the contract end date.
                                           Dim nenzanShuuryoubi As String = String.Empty

                                           ' 基準日時点が在籍か退職で取得値が異なる
                                           If kyuyoCalcKintai.zaisekiFlg Then
                                               ' 在籍：給与計算の適用日付に在籍している年度に所属している年次を計算
                                               ' 雇用契約開始日が属する年次
                                               Dim nenzaiJiten As String = CalculateToshidoKeisan(shainInfoRow.KoyouKeiyakuKaishibi, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunTsuki, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunHi, _
                                                                                                  shainInfoRow.KoyouKeiyakuKaishibi, _
                                                                                                  shainInfoRow.KoyouKeiyakuShuuryoubi)

                                               '雇用契約終了日が属する年次
                                               Dim nenzanShuuryoubiTemp As String = CalculateToshidoKeisan(shainInfoRow.KoyouKeiyakuShuuryoubi, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunTsuki, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunHi, _
                                                                                                  shainInfoRow.KoyouKeiyakuKaishibi, _
                                                                                                  shainInfoRow.KoyouKeiyakuShuuryoubi)

                                               ' 雇用契約終了日が属する年次が前年度の場合
                                               If CInt(nenzanShuuryoubiTemp) < CInt(tekiyoDate.Substring(0, 4)) Then
                                                   ' 雇用契約終了日が属する年次-1(前年度)を設定
                                                   nenzanKaishibi = CStr(CInt(nenzanShuuryoubiTemp) - 1)
                                               ElseIf CInt(nenzanShuuryoubiTemp) = CInt(tekiyoDate.Substring(0, 4)) Then
                                                   ' 雇用契約開始日が属する年次+1(今年度)を設定
                                                   nenzanKaishibi = CStr(CInt(nenzaiJiten) + 1)
                                               Else
                                                   ' 雇用契約終了日が属する年次を設定
                                                   nenzanKaishibi = nenzanShuuryoubiTemp
                                               End If

                                           Else
                                               ' 退職:給与計算の適用日付に在籍している年度に所属している年次を計算
                                               nenzanKaishibi = CalculateToshidoKeisan(shainInfoRow.KoyouKeiyakuShuuryoubi, _
                                                                             shainKyuyoShikyubiRow.KyuyoShikyuKijunTsuki, _
                                                                             shainKyuyoShikyubiRow.KyuyoShikyuKijunHi, _
                                                                             shainInfoRow.KoyouKeiyakuKaishibi, _
                                                                             shainInfoRow.KoyouKeiyakuShuuryoubi)


                                           End If

                                           ' 退職:雇用契約終了日が属する年度＜適応日付 の場合
                                           '      雇用契約終了日が属する年度に所属している年次を計算
                                           ' 在籍:計算した年次を設定
                                           ' 上記計算結果を前年開始日へ設定
                                           ' 計算した年次を設定
                                           ' 退職：雇用契約終了日を設定

                                           ' 基準日時点が在籍か退職で取得値が異なる
                                           If kyuyoCalcKintai.zaisekiFlg Then

                                               ' 雇用契約開始日が属する年次
                                               Dim nenzaiJiten As String = CalculateToshidoKeisan(shainInfoRow.KoyouKeiyakuKaishibi, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunTsuki, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunHi, _
                                                                                                  shainInfoRow.KoyouKeiyakuKaishibi, _
                                                                                                  shainInfoRow.KoyouKeiyakuShuuryoubi)

                                               '雇用契約終了日が属する年次
                                               Dim nenzanShuuryoubiTemp As String = CalculateToshidoKeisan(shainInfoRow.KoyouKeiyakuShuuryoubi, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunTsuki, _
                                                                                                  shainKyuyoShikyubiRow.KyuyoShikyuKijunHi, _
                                                                                                  shainInfoRow.KoyouKeiyakuKaishibi, _
                                                                                                  shainInfoRow.KoyouKeiyakuShuuryoubi)

                                               ' 雇用契約終了日が属する年次が前年度の場合
                                               If CInt(nenzanShuuryoubiTemp) < CInt(tekiyoDate.Substring(0, 4)) Then
                                                   ' 雇用契約終了日が属する年次-1(前年度)を設定
                                                   nenzanShuuryoubi = CStr(CInt(nenzanShuuryoubiTemp) - 1)
                                               ElseIf CInt(nenzanShuuryoubiTemp) = CInt(tekiyoDate.Substring(0, 4)) Then
                                                   ' 雇用契約開始日が属する年次+1(今年度)を設定
                                                   nenzanShuuryoubi = CStr(CInt(nenzaiJiten) + 1)
                                               Else
                                                   ' 雇用契約終了日が属する年次を設定
                                                   nenzanShuuryoubi = nenzanShuuryoubiTemp
                                               End If

                                           Else
                                               ' Unlike the in-service branch, this stores the raw
                                               ' contract end-date field rather than a year from
                                               ' CalculateToshidoKeisan. The condition below passes
                                               ' it through CInt, so it must be an
                                               ' integer-convertible string, and it is then
                                               ' compared with Nendo in that form.
                                               nenzanShuuryoubi = shainInfoRow.KoyouKeiyakuShuuryoubi
                                           End If

                                           ' The carry-over gate needs all three tests to pass:
                                           ' KakuteiShouninKbn must convert to 0, the end value
                                           ' minus one must be below Nendo, and the previous-year
                                           ' conversion flag must be 0. For example, with end
                                           ' value "2024", Nendo "2024" and flag 0, the test 2023
                                           ' < 2024 passes. With Nendo "2023" it fails, because
                                           ' 2023 is not less than 2023. A non-numeric
                                           ' KakuteiShouninKbn throws in CInt instead of
                                           ' evaluating to false.
                                           Dim zennenYukyuKankaKeeika As Integer = shainInfoRow.Zennen_YukyuKankaKeeika ' 前年有休換算済フラグ

                                           ' 本システムを導入した年に限り、前年繰越日数を取り込む(任意の画面上で入力可)。
                                           ' 在籍して1年経って次の年が経過した時以降は、「本来の有給繰越」を自動で行う必要がある。
                                           If CInt(kyuyoCalcKintai.kakuteiShouninKbn) = 0 AndAlso _
                                              CInt(CInt(nenzanShuuryoubi) - 1) < (CInt(kyuyoCalcKintai.nendo)) AndAlso _
                                              zennenYukyuKankaKeeika = 0 Then


                                               ' 前年分の有給繰越時間（時間単位小数含む）と前年分有給付与
                                               ' 時間（時間単位小数含む）の合計を日数に変換(少数点第二位繰上)する


                                           End If

                                       End Sub)

        ' AcceptChanges marks every row of the attendance-detail table as Unchanged and drops its
        ' original values. Any later update that relies on RowState will therefore not see edits
        ' made to this table before this point, including edits made by earlier steps of the
        ' calculation.
        DirectCast(kyuyoCalcKintaiData, DataTable).AcceptChanges()

    End Sub


    ''' ============================================================================
    ''' <summary>
    ''' 社員情報マスタの更新
    ''' </summary>
    ''' <param name="shainInfoData"></param>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="kakotsukiData"></param>
    ''' <param name="kyuyoCalcData"></param>
    ''' <param name="basicInfoData"></param>
    ''' <param name="kyuyoMeisaiKintaiTonenData"></param>
    ''' <param name="kyuyoMeisaiKintaiZennenData"></param>
    ''' ============================================================================
    Private Sub UpdateShainYukyuKurikoshiNissu( _
        ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
        ByVal tekiyoDate As String, _
                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                        ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                        ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable, _
                        ByVal kyuyoMeisaiKintaiTonenData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                        ByVal kyuyoMeisaiKintaiZennenData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable)

        ' Reads the same three settings as the first step, again only from row zero of the basic
        ' info table. An empty table throws here.
        Dim yukyuKanzanJikan As String = basicInfoData(0).YuukyuKanzanJikan
        Dim yukyuKurikoshiKbn As String = basicInfoData(0).YuukyuKurikoshiKbn
        Dim yukyuKurikoshiNissu As String = basicInfoData(0).YuukyuKurikoshiNissu
        ' The grant-limit total is read as a Decimal rather than a String, unlike the three
        ' settings above.
        Dim yukyuFuyoGendoNissuKei As Decimal = basicInfoData(0).YuukyuFuyoGendoNissuKei
        ' The query below pairs each employee master row with judgement rows that share JigyoNo
        ' and SyainNO. It also pairs them with payroll-detail rows that share SyainNO and JigyoNo,
        ' and keeps only pairs where the judgement and payroll SiharaiKaisu are equal. Unlike the
        ' first step, it does not match on SosikiCD, so one employee can pair with judgement rows
        ' from several organisations.
        Dim zennenYukyuKurikoshiNissuTemp As Decimal = 0

        ' 今年と前年の勤休マスタ情報に共通が存在する場合に、今年のデータに該当する前年のデータを設定する処理
        ' マスタの整合性が取れている前提
        Dim joinShainKintai = From shainInfo In shainInfoData _
                              Let jigyoNo = CInt(shainInfo.JigyoNo) _
                              Let syainNO = CInt(shainInfo.SyainNO) _
                              Join kakotsukiHantei In kakotsukiData _
                              On jigyoNo Equals CInt(kakotsukiHantei.JigyoNo) _
                              And syainNO Equals CInt(kakotsukiHantei.SyainNO) _
                              Join kyuyoCalc In kyuyoCalcData _
                              On syainNO Equals CInt(kyuyoCalc.SyainNO) _
                              Where jigyoNo = CInt(kyuyoCalc.JigyoNo) _
                              AndAlso CInt(kakotsukiHantei.SiharaiKaisu) = CInt(kyuyoCalc.SiharaiKaisu)

        ' 該当する前年のデータを設定する
        joinShainKintai.ToList.ForEach(Sub(shainInfoValue)

                                           ' 前年有休換算時間（時間単位小数含む）を計算する

                                           ' 有給換算日数を計算する
                                           ' 1日あたりの所定労働時間を取得する
                                           '支払い回数の勤休実績取得（前年）

                                           ' 所定労働時間に有給換算日数を(少数点第二位繰上)乗算し、所定労働時間を超える時間分を
                                           ' 有給付与時間に加算する


                                           ' 残っていた場合の条件
                                           ' 前年修正日数と前年分有給繰越時間（時間単位小数含む）と前年分有給付与時間（時間単位小数含む）の合計を1日あたりの所定労働時間に基づき、日数に換算し未消化日数があるか
                                           ' 無い場合、計算の必要なし
                                           ' 有る場合、繰越無しか？

                                           ' 手当支払期間の前年最終日が応当日付二該当するか判定する
                                           ' 有の場合、繰越なし


                                           ' 当年は前年繰越有給を有さない。

                                       End Sub)

        ' ToList has already materialised the joined rows before the loop, so this call only
        ' commits the state of the employee master table. Every row becomes Unchanged, so changes
        ' made to the table before this point no longer show through RowState.
        DirectCast(shainInfoData, DataTable).AcceptChanges()

    End Sub

#End Region

End Class
