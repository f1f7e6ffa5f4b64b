Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "Private Methods"

    ''' <summary>
    ''' 月末日時点で休職/休業中 or 完全失踪事実を反映する場合に合理的な理由が生じた者 の振替管理項目/代休取得分 を 0.00時間とする
    ''' </summary>
    Private Sub UpdateFurikaeKanoZanAndTeateJikan(ByVal tekiyoDate As String _
                                                 , ByVal calcKintaiData As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable _
                                                 , ByVal kakotsukiData As Data.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                                 , ByVal calcData As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                                 , ByVal shainInfoData As Data.NkyShainInfoData.M_NkyShainInfoDataTable _
                                                 , ByVal basicInfoData As Data.NkyBasicInfoData.M_NkyBasicInfoDataTable)
        ' 優休換算計算時間
        Dim kanzanJikan As Integer = GetYuukyuKanzanJikan(basicInfoData)

        ' 月末日を起点とする場合、処理日は計算期間終了日の翌月初日となり、処理日時点で月末雇用者は存在しなくなること。したがって処理日の前月情報を処理対象とする。
        ' ただし、処理日基点の場合、算出期間終了日＝処理日のため、処理日の⇒前月初日/前月末日を設定する
        Dim targetMonth As String = DateTime.Parse(tekiyoDate).AddDays(-1).ToString(Formats.YearMonth)
        ' syoriDate is tekiyoDate reformatted with Formats.Ymd. It serves as the lower bound in
        ' the text comparison TaisyokuDate >= syoriDate in the two retiree queries below. That
        ' comparison orders dates correctly only when TaisyokuDate is stored in the same
        ' fixed-width layout. The final loop compares TaisyokuDate with the raw tekiyoDate string
        ' instead, so both strings need the same layout for the three filters to agree.
        Dim syoriDate As String = DateTime.Parse(tekiyoDate).ToString(Formats.Ymd)
        ' The start of the month before targetMonth is found by appending "/01" to targetMonth,
        ' parsing it, and stepping back one month. The result of Formats.YearMonth must therefore
        ' parse as a date once a day is appended. Example: tekiyoDate 2024/05/01 gives 2024/04/30
        ' for the day before, so targetMonth is April 2024 and maeGetsuStartDate is 1 March 2024.
        Dim maeGetsuStartDate As String = DateTime.Parse(targetMonth & "/01").AddMonths(-1).ToString(Formats.Ymd)
        ' The end of that earlier month is the day before the first of targetMonth. This handles
        ' 28-, 29-, 30- and 31-day months without a table. Continuing the example, 2024/04/01
        ' minus one day gives 31 March 2024. The calc rows below are then matched only when their
        ' KssKikanStartDate and KssKikanEndDate equal exactly this pair of strings.
        Dim maeGetsuEndDate As String = DateTime.Parse(targetMonth & "/01").AddDays(-1).ToString(Formats.Ymd)

        ' Collects employee codes that have any kintai row in targetMonth whose FukugyousyaKbn is
        ' not Hon. Distinct keeps each code once. The final loop iterates only Hon calc rows and
        ' matches by code alone. So an employee with a Hon calc row and a non-Hon kintai row in
        ' targetMonth still falls into the zeroing branch through shainCdsA.
        Dim fukugyouShainCds As String() = (From kintaiRow As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In calcKintaiData _
                                           Where kintaiRow.SyoriNengetu = targetMonth _
                                             AndAlso kintaiRow.FukugyousyaKbn <> NkyFukugyouKbn.Hon _
                                           Select kintaiRow.ShainCd).Distinct.ToArray

        '　処理日～計算期間終了日の間に退職年月日が存在する者
        Dim taisyokuShainRows As IEnumerable(Of Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow) =
            From shainRow As Data.NkyShainInfoData.M_NkyShainInfoRow In shainInfoData
            Join calcRow As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In calcData
            On shainRow.ShainCd Equals calcRow.ShainCd
            Where calcRow.KssKikanStartDate = maeGetsuStartDate _
              AndAlso calcRow.KssKikanEndDate = maeGetsuEndDate _
              AndAlso calcRow.FukugyousyaKbn = NkyFukugyouKbn.Hon _
              AndAlso (shainRow.TaisyokuDate = taisyokuDateNo _
                       OrElse New String() {taisyokuDateMisettei, taisyokuDateSakujo}.Contains(shainRow.TaisyokuDate) _
                       OrElse shainRow.TaisyokuDate >= syoriDate) _
            Select calcRow

        ' 下記すべて満たす者
        ' ・固定項目「一般休暇区分」で参照する休暇に係る休業期間が、月末日時点で存在する者（自己都合含む。私傷含む医療以外）
        ' ・固定項目「医療休暇区分」で参照する休暇に係る休業期間が、月末日時点で存在する者（医療のみ）
        ' ・事故欠勤期間が月末日時点で存在する者
        Dim kyuugyouShainRows As IEnumerable(Of Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow) = From kintaiList1 In
                                                                                                    (From shainRow As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In taisyokuShainRows
                                                                                                     Join kintaiRow1 As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In calcKintaiData
                                                                                                     On shainRow.ShainCd Equals kintaiRow1.ShainCd _
                                                                                                         And DateTime.Parse(shainRow.KssKikanStartDate).AddMonths(1).ToString(Formats.YearMonth) Equals kintaiRow1.SyoriNengetu _
                                                                                                         And shainRow.KissyuKasanRenketuCode Equals kintaiRow1.SyoriRenketuCode _
                                                                                                         And shainRow.KisyuKbn Equals kintaiRow1.SyoriKbn _
                                                                                                         And shainRow.FukugyousyaKbn Equals kintaiRow1.FukugyousyaKbn
                                                                                                     Select shainRow = shainRow, kintaiRow = kintaiRow1)
                                                                                               Group kintaiList1.kintaiRow By shainRow1 = kintaiList1.shainRow Into kintaiRow = Group
                                                                                               Join cwmRow As Data.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow In kakotsukiData
                                                                                                   On shainRow1.ShainCd Equals cwmRow.ShainCd
                                                                                               Where IsTekiyoByDate(cwmRow.TekiyoStartDate, cwmRow.TekiyoEndDate, tekiyoDate) _
                                                                                                   AndAlso cwmRow.SyainNo > 0 _
                                                                                                   AndAlso (kintaiRow.Any(Function(r) kanzanItemNo.Contains(cwmRow.ItemNoArgCode) _
                                                                                                                          AndAlso r.KyuugyouKbn = NkyKyuugyouKbn.Ippan AndAlso
                                                                                                                          r.Day2 >= "01" AndAlso r.Day31 <= "31" AndAlso
                                                                                                                          (IsKekkinKbn1234567890AByItemArgCode(r.KekkinKbn1123, cwmRow.ItemNoArgCode))) _
                                                                                                            OrElse kintaiRow.Any(Function(r) kanzanItemNo.Contains(cwmRow.ItemNoArgCode) _
                                                                                                                             AndAlso r.KyuugyouKbn = NkyKyuugyouKbn.Ippan AndAlso
                                                                                                                             r.Day2 >= "01" AndAlso r.Day31 <= "31" AndAlso
                                                                                                                             (IsKekkinKbn4AByItemArgCode(r.KekkinKbn11, cwmRow.ItemNoArgCode))) _
                                                                                                            OrElse kintaiRow.Any(Function(r) kanzanItemNo.Contains(cwmRow.ItemNoArgCode) _
                                                                                                                             AndAlso r.KyuugyouKbn = NkyKyuugyouKbn.Iryou AndAlso
                                                                                                                             r.Day2 >= "01" AndAlso r.Day31 <= "31" AndAlso
                                                                                                                             (IsKekkinKbn4AByItemArgCode(r.KekkinKbn11, cwmRow.ItemNoArgCode))) _
                                                                                                            OrElse kintaiRow.Any(Function(r) kanzanItemNo.Contains(cwmRow.ItemNoArgCode) _
                                                                                                                             AndAlso r.KyuugyouKbn = NkyKyuugyouKbn.Ippan AndAlso
                                                                                                                             r.Day2 >= "01" AndAlso r.Day31 <= "31" AndAlso
                                                                                                                             (r.KekkinKbn5 = NkyKekkinKbn5.KekkinAri OrElse r.KekkinKbn6 = NkyKekkinKbn6.KekkinAri OrElse r.KekkinKbn7 = NkyKekkinKbn7.KekkinAri)) _
                                                                                                            OrElse kintaiRow.Any(Function(r) kanzanItemNo.Contains(cwmRow.ItemNoArgCode) _
                                                                                                                             AndAlso r.Day2 >= "01" AndAlso r.Day31 <= "31" AndAlso
                                                                                                                             If(IsNumeric(cwmRow.ItemNoArgCode), IsKekkinKbn1234567890AByItemArgCode(r.KekkinKbn8, cwmRow.ItemNoArgCode),
                                                                                                                                (cwmRow.ItemNoArgCode = "37" OrElse cwmRow.ItemNoArgCode = "39") _
                                                                                                                                AndAlso r.KekkinKbn8 = NkyKekkinKbn12A.JikoKetuzi)))
                                                                                               Select shainRow1

        ' ①母体保護法等に定める産前及び産後の休暇
        ' ②「第一条 育児休業、介護休業等育児又は家族介護を行う労働者の福祉に関する法律（平成十三年法律第七十六号。以下「法」という。）第二条第一号に規定する育児休業」
        '   又は「法第十一条第一項に規定する介護休業」を取得している期間
        ' ③雇用が成立していない期間
        ' ④年末年始期間（例:令和元年12/29～令和2/1)中、「休暇コード　1020 ～ 1036、3013 ～ 3026 」　のいずれか
        '   年末年始期間についてはシステムで一意に決定できない 　⇒ 初期値＝12/29～01/03を想定するが、年末年始期間は非固定
        '   システムで調整できる何らかのコードを設定し、年末年始期間の初日と末日を紐づけることとす る。案：000000(12月29日), 999999(1月3日)　とする
        '   システムで調整できる何らかのコードを設定し、年末年始期間の初日と末日を紐づけることとす る。案：東京23区（13121～13123）

        ' ⇒④パターン1：非固定の年末年始期間1・2入っている場合は復帰（上記　夏季・冬季・病気休暇休みを除く）　⇒　以下【条件A】とし、仕様確認
        '    パターン2：年末年始期間の出現日（0のみ）が算定期間の初めから20日が経過した日までである
        '               次の場合、①期首復職してすぐに退職、②再雇用される場合、復職から復帰日まで算定期間の初めから20日が経過した日以前にある
        '               　⇒つまり、21日上から復帰　（上記　夏季・冬季・病気休暇休みを除く）　⇒【条件A】に複合パターン
        Dim furikaeZeroShainCds As String() = (From kintaiRow As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In calcKintaiData
                                               Where IsNumeric(kintaiRow.Day1) _
                                                AndAlso CInt(kintaiRow.Day1) > 0 _
                                                AndAlso kintaiRow.SyoriNengetu = targetMonth _
                                                AndAlso kintaiRow.FukugyousyaKbn = NkyFukugyouKbn.Hon AndAlso (
                                                        (kintaiRow.KyuugyouKbn = NkyKyuugyouKbn.Ippan AndAlso
                                                         ((kintaiRow.KekkinKbn2 >= NkyKekkinKbn2.PaternityLeave AndAlso kintaiRow.KekkinKbn2 <= NkyKekkinKbn2.MaternityLeave) _
                                                          OrElse (kintaiRow.KekkinKbn4 = NkyKekkinKbn4.KaigoKyuugyo) _
                                                          OrElse ({NkyKekkinKbn10.IryoteacheBirthA, NkyKekkinKbn10.IryoteacheBirthB, NkyKekkinKbn10.AmbulanceA, NkyKekkinKbn10.AmbulanceB}.Contains(kintaiRow.KekkinKbn10)) _
                                                          OrElse ({NkyKekkinKbn11.KekkinAri}.Contains(kintaiRow.KekkinKbn11)))) _
                                                     OrElse (kintaiRow.KyuugyouKbn = NkyKyuugyouKbn.Iryou AndAlso
                                                                (kintaiRow.KekkinKbn1 >= NkyKekkinKbn1.ShufuTeaheanteahe AndAlso kintaiRow.KekkinKbn1 <= NkyKekkinKbn1.KawasakiDineya) _
                                                                )) _
                                            AndAlso (kintaiRow.KyuugyouKbn = NkyKyuugyouKbn.Ippan _
                                                     AndAlso kintaiRow.Day2 >= "01" AndAlso kintaiRow.Day31 <= "31" _
                                                     AndAlso (kintaiRow.KekkinKbn1 = NkyKekkinKbn1.NenmatuNensi1 _
                                                              OrElse kintaiRow.KekkinKbn1 = NkyKekkinKbn1.NenmatuNensi2)) _
                                            Select kintaiRow.ShainCd).Distinct.ToArray

        ' Starts from the retiree-filtered calc rows and pairs each with kintai rows from the
        ' month after its KssKikanStartDate, also matching linkage code, kbn and FukugyousyaKbn.
        ' For those rows that month is targetMonth, so the later SyoriNengetu test agrees with the
        ' join. IsNumeric is checked before CInt, and AndAlso stops at the first False, so a
        ' non-numeric Day1 is excluded rather than throwing. Day1 "19" is excluded and "20" is
        ' kept. Day31 must equal NkyDay.Ydd, and CheckKyuugyouForFurikaeZero must pass.
        Dim furikaeZero2ShainCds As String() = (From shainRow1 As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In taisyokuShainRows
                                                Join kintaiRow1 As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In calcKintaiData
                                                On shainRow1.ShainCd Equals kintaiRow1.ShainCd _
                                                And DateTime.Parse(shainRow1.KssKikanStartDate).AddMonths(1).ToString(Formats.YearMonth) Equals kintaiRow1.SyoriNengetu _
                                                And shainRow1.KissyuKasanRenketuCode Equals kintaiRow1.SyoriRenketuCode _
                                                And shainRow1.KisyuKbn Equals kintaiRow1.SyoriKbn _
                                                And shainRow1.FukugyousyaKbn Equals kintaiRow1.FukugyousyaKbn
                                                Where IsNumeric(kintaiRow1.Day1) _
                                                  AndAlso CInt(kintaiRow1.Day1) >= 20 _
                                                  AndAlso kintaiRow1.SyoriNengetu = targetMonth _
                                                  AndAlso kintaiRow1.Day31 = NkyDay.Ydd _
                                                  AndAlso NkyQuery.CheckKyuugyouForFurikaeZero(kintaiRow1) _
                                                 Select kintaiRow1.ShainCd).Distinct.ToArray

        ' (1)～(3)の対象者の合計
        Dim shainCdsA As IEnumerable(Of String) = fukugyouShainCds.Union(furikaeZeroShainCds).
                                                           Union(furikaeZero2ShainCds)

        ' (4)において以下①、②がいずれにも存在しない者

        '　処理日～計算期間終了日の間に退職年月日が存在する者
        Dim yuukyuTaisyokuShainRows As IEnumerable(Of Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow) = From shainRow As Data.NkyShainInfoData.M_NkyShainInfoRow In shainInfoData
                                                                                                     Join shainRow1 As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In calcData
                                                                                                     On shainRow.ShainCd Equals shainRow1.ShainCd
                                                                                                     Where shainRow1.KssKikanStartDate = maeGetsuStartDate _
                                                                                                        AndAlso shainRow1.KssKikanEndDate = maeGetsuEndDate _
                                                                                                        AndAlso shainRow1.FukugyousyaKbn = NkyFukugyouKbn.Hon _
                                                                                                        AndAlso (shainRow.TaisyokuDate = taisyokuDateNo _
                                                                                                                 OrElse New String() {taisyokuDateMisettei, taisyokuDateSakujo}.Contains(shainRow.TaisyokuDate) _
                                                                                                                 OrElse shainRow.TaisyokuDate >= syoriDate)
                                                                                                     Select shainRow1

        ' For each retiree-filtered calc row, the joined kintai rows are grouped. Each group is
        ' then joined to every hantei row of the same employee that applies on tekiyoDate and has
        ' SyainNo > 0. A code is yielded once per hantei row that has a qualifying kintai row, so
        ' it can appear several times. It is used only through Contains, where repeats do not
        ' matter. The query is deferred, so it is re-run each time it is enumerated.
        Dim yuukyutouZeroShainCds As IEnumerable(Of String) = From kintaiList1 In (From shainRow1 As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In yuukyuTaisyokuShainRows
                                                                                   Join kintaiRow1 As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In calcKintaiData
                                                                                   On shainRow1.ShainCd Equals kintaiRow1.ShainCd _
                                                                                        And DateTime.Parse(shainRow1.KssKikanStartDate).AddMonths(1).ToString(Formats.YearMonth) Equals kintaiRow1.SyoriNengetu _
                                                                                        And shainRow1.KissyuKasanRenketuCode Equals kintaiRow1.SyoriRenketuCode _
                                                                                        And shainRow1.KisyuKbn Equals kintaiRow1.SyoriKbn _
                                                                                        And shainRow1.FukugyousyaKbn Equals kintaiRow1.FukugyousyaKbn
                                                                                   Select shainRow1 = shainRow1, kintaiRow1 = kintaiRow1)
                                                             Group kintaiList1.kintaiRow1 By shainRow = kintaiList1.shainRow1 Into kintaiRow2 = Group
                                                             Join cwmRow As Data.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow In kakotsukiData
                                                                  On shainRow.ShainCd Equals cwmRow.ShainCd
                                                             Where IsTekiyoByDate(cwmRow.TekiyoStartDate, cwmRow.TekiyoEndDate, tekiyoDate) _
                                                               AndAlso cwmRow.SyainNo > 0 _
                                                               AndAlso kintaiRow2.Any(Function(r) r.FukugyousyaKbn = NkyFukugyouKbn.Hon _
                                                                                                     AndAlso kanzanItemNo.Contains(cwmRow.ItemNoArgCode) _
                                                                                                     AndAlso
                                                                                                     ' Only the chosen operand of If is evaluated, so the
                                                                                                     ' helper runs only for a numeric ItemNoArgCode and
                                                                                                     ' is given KekkinKbn10. The Day31 <= "25" test is a
                                                                                                     ' text comparison. For two-digit values it matches
                                                                                                     ' numeric order: "24" passes and "26" fails. A
                                                                                                     ' one-character value such as "3" sorts after "25"
                                                                                                     ' and fails.
                                                                                                     If(IsNumeric(cwmRow.ItemNoArgCode), IsKekkinKbn1234567890AByItemArgCode(r.KekkinKbn10, cwmRow.ItemNoArgCode),
                                                                                                      (cwmRow.ItemNoArgCode = "37" OrElse cwmRow.ItemNoArgCode = "39") _
                                                                                                      AndAlso r.KekkinKbn10 = NkyKekkinKbn10.TyusaKaijyo) _
                                                                                                     AndAlso r.Day31 <= "25") _
                                                                Select shainRow.ShainCd



        ' ただし、以下すべて満たす者を除く
        ' ①母体保護法等に定める産前及び産後の休暇
        ' ②「第一条 育児休業、介護休業等育児又は家族介護を行う労働者の福祉に関する法律（平成十三年法律第七十六号。以下「法」という。）第二条第一号に規定する育児休業」
        '   又は「法第十一条第一項に規定する介護休業」を取得している期間
        ' ③雇用が成立していない期間　
        ' ④年末年始期間（例:令和元年12/29～令和2/1)中、「休暇コード　1020 ～ 1036、3013 ～ 3026 」　のいずれか
        '   年末年始期間についてはシステムで一意に決定できない 　⇒ 初期値＝12/29～01/03を想定するが、年末年始期間は非固定
        '   システムで調整できる何らかのコードを設定し、年末年始期間の初日と末日を紐づけることとす る。案：000000(12月29日), 999999(1月3日)　とする
        '   システムで調整できる何らかのコードを設定し、年末年始期間の初日と末日を紐づけることとす る。案：東京23区（13121～13123）

        ' ⇒④パターン1：非固定の年末年始期間1・2入っている場合は復帰（上記　夏季・冬季・病気休暇休みを除く）　⇒　以下【条件A】とし、仕様確認
        '    パターン2：年末年始期間の出現日（0のみ）が算定期間の初めから20日が経過した日までである
        '               次の場合、①期首復職してすぐに退職、②再雇用される場合、復職から復帰日まで算定期間の初めから20日が経過した日以前にある
        '               　⇒つまり、21日上から復帰　（上記　夏季・冬季・病気休暇休みを除く）　⇒【条件A】に複合パターン
        Dim yuukyutouZero2ShainCds As IEnumerable(Of String) = From kintaiRow As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In calcKintaiData
                                                                Where IsNumeric(kintaiRow.Day1) _
                                                                  AndAlso CInt(kintaiRow.Day1) > 0 _
                                                                  AndAlso kintaiRow.SyoriNengetu = targetMonth _
                                                                  AndAlso kintaiRow.FukugyousyaKbn = NkyFukugyouKbn.Hon _
                                                                  AndAlso kintaiRow.KekkinKbn1 = NkyKekkinKbn1.YuukyuShunojyo _
                                                                  AndAlso yuukyutouZeroShainCds.Contains(kintaiRow.ShainCd) _
                                                                  AndAlso NkyQuery.CheckKyuugyouForFurikaeZero(kintaiRow) _
                                                                  AndAlso kintaiRow.Day31 = NkyDay.Ydd _
                                                                Select kintaiRow.ShainCd
                                                                Distinct

        ' Uses the same join of retiree-filtered calc rows and kintai rows as above. It keeps
        ' kintai rows of targetMonth whose KekkinKbn10 lies within the enum range
        ' IdouIsei1KettyouriyuClose..IdouIsei3 and whose Day31 equals NkyDay.Ydd. It then groups
        ' them by calc row. A calc row survives if any of its rows has Day1 < Day31, compared as
        ' text. The result is calc rows, not codes, so the loop below matches them by ShainCd
        ' through Any.
        Dim yuukyutouZero3ShainRows As IEnumerable(Of Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow) = From kintaiList In
                                                                                (From shainRow1 As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In yuukyuTaisyokuShainRows
                                                                                 Join kintaiRow1 As Data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In calcKintaiData
                                                                                 On shainRow1.ShainCd Equals kintaiRow1.ShainCd _
                                                                                        And DateTime.Parse(shainRow1.KssKikanStartDate).AddMonths(1).ToString(Formats.YearMonth) Equals kintaiRow1.SyoriNengetu _
                                                                                        And shainRow1.KissyuKasanRenketuCode Equals kintaiRow1.SyoriRenketuCode _
                                                                                        And shainRow1.KisyuKbn Equals kintaiRow1.SyoriKbn _
                                                                                        And shainRow1.FukugyousyaKbn Equals kintaiRow1.FukugyousyaKbn
                                                                                 Where kintaiRow1.SyoriNengetu = targetMonth _
                                                                                   AndAlso (kintaiRow1.KekkinKbn10 >= NkyKekkinKbn10.IdouIsei1KettyouriyuClose AndAlso
                                                                                            kintaiRow1.KekkinKbn10 <= NkyKekkinKbn10.IdouIsei3) _
                                                                                   AndAlso kintaiRow1.Day31 = NkyDay.Ydd
                                                                                 Select shainRow1 = shainRow1, kintaiRow1 = kintaiRow1)
                                                                                 Group By shainRow = kintaiList.shainRow1 Into kintaiRow2 = Group
                                                                                 Where kintaiRow2.Any(Function(g) g.kintaiRow1.Day1 <
                                                                                               g.kintaiRow1.Day31)
                                                                                 Select shainRow

        ' 「固定項目「一般休暇区分」で参照される休暇に係る休業期間（自己都合退職を含Lむ）が、月末日時点で存在し、計算期間の全てに設定されている者」
        ' ・・・・・・"DerivedItem23"で対応

        ' ・対象の「040 振替休日管理項目」に値が設定されている者
        Dim furikaeKanoZanAShainCds As IEnumerable(Of String) = From cwmRow As Data.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow In kakotsukiData
                                                                Where IsTekiyoByDate(cwmRow.TekiyoStartDate, cwmRow.TekiyoEndDate, tekiyoDate) _
                                                                        AndAlso cwmRow.ItemNoArgCode = "40" _
                                                                        AndAlso cwmRow.SyainNo > 0
                                                                Select cwmRow.ShainCd Distinct

        ' 振替管理項目を参照している者　⇒　①⇒算定しない、②⇒0.00を表示する　
        For Each cwmRow In (From shainRow In shainInfoData
                            Join calcRow As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In calcData
                            On shainRow.ShainCd Equals calcRow.ShainCd
                            Where calcRow.KssKikanStartDate = maeGetsuStartDate _
                                AndAlso calcRow.KssKikanEndDate = maeGetsuEndDate _
                                AndAlso calcRow.FukugyousyaKbn = NkyFukugyouKbn.Hon _
                                AndAlso (shainRow.TaisyokuDate = taisyokuDateNo _
                                         OrElse New String() {taisyokuDateMisettei, taisyokuDateSakujo}.Contains(shainRow.TaisyokuDate) _
                                         OrElse shainRow.TaisyokuDate >= tekiyoDate)
                            Select calcRow.ShainCd)

            ' cwmRow holds a ShainCd string from the query above, not a hantei row. The four sets
            ' are tested in order and OrElse stops at the first hit. Each deferred set is
            ' evaluated only when reached. The loop source may yield the same code once per
            ' matching calc row. Every branch only assigns fixed values, so repeated passes leave
            ' the same result. shainCdsA is a Union and already holds each code once.
            If shainCdsA.Contains(cwmRow) _
                    OrElse yuukyutouZero2ShainCds.Contains(cwmRow) _
                    OrElse yuukyutouZero3ShainRows.Any(Function(c As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow) c.ShainCd = cwmRow) _
                    OrElse furikaeKanoZanAShainCds.Contains(cwmRow) Then

                ' 月末日時点で自己都合退職、かつ、月末時点で休業中の場合
                ' ・・・・・振替判定中でも同じ判定をしているが、実績履歴対応で一致しない可能性がある。
                ' 　　　　　直接、振替管理項目を参照している場合、値であっても0.00とする（例）100で表示
                If furikaeKanoZanAShainCds.Contains(cwmRow) AndAlso
                    shainInfoData.Any(Function(r As Data.NkyShainInfoData.M_NkyShainInfoRow) r.ShainCd = cwmRow AndAlso
                                                 r.TaisyokuDate = taisyokuDateNo AndAlso
                                       (yuukyutouZero3ShainRows.Any(Function(c As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow) c.ShainCd = cwmRow) OrElse
                                        yuukyutouZero2ShainCds.Contains(cwmRow) OrElse
                                        kyuugyouShainRows.Any(Function(c As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow) c.ShainCd = cwmRow))) Then

                    ' "00000000"を返す
                    CalcValueGroupMap("40").Values.ToList.ForEach(Sub(s) s.ReturnValue = "00000000")
                End If

                ' Every entry held in group "37" of CalcValueGroupMap gets ReturnValue "0". The
                ' ForEach has no filter by employee code, so the whole group is set. This runs for
                ' every code that reaches this branch, whether or not the inner "40" condition
                ' above was met.
                CalcValueGroupMap("37").Values.ToList.ForEach(Sub(s) s.ReturnValue = "0")
                ' Group "39" is set the same way as "37" on the line above: each of its entries
                ' gets "0", with no filter by employee. Both groups are always zeroed together in
                ' this branch. In the else branch each group is zeroed separately, depending on
                ' the TextNoCode of the hantei row.
                CalcValueGroupMap("39").Values.ToList.ForEach(Sub(s) s.ReturnValue = "0")
            Else
                ' ①月末日時点で自己都合退職で無い、かつ、月末時点で休業中でない場合（通常処理通り）
                ' ・・・・・占いエリアか代休・振替休日占いエリアに値が存在する項目
                For Each hanteiRow As Data.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow In kakotsukiData.Where(Function(r) r.ShainCd = cwmRow)
                    ' Nothing entries are skipped before any member is read. The TextNoCode filter
                    ' that follows then leaves only codes "1", "6" and "0" for the Select Case
                    ' below.
                    If hanteiRow Is Nothing Then Continue For
                    '代休・振替休日関連を対象とする処理に変更 2013.01.23
                    If Not (hanteiRow.TextNoCode = "1" _
                            OrElse hanteiRow.TextNoCode = "6" _
                            OrElse hanteiRow.TextNoCode = "0") Then Continue For

                    ' Each remaining TextNoCode selects one target group. "1" selects group "37",
                    ' "6" selects group "39", and "0" selects group "40". Every other code was
                    ' already skipped by the Continue For above, so no Case Else is reached.
                    Select Case hanteiRow.TextNoCode
                        ' TextNoCode "1" targets group "37", but only for the data types listed in
                        ' the nested Select below.
                        Case "1"
                            ' Only time and count rows cause zeroing. A hantei row of any other
                            ' DataSyubetu leaves group "37" untouched.
                            Select Case hanteiRow.DataSyubetu
                                ' TimeData and KaisuData are handled alike. Listing both in one
                                ' Case means either value leads to the same assignment.
                                Case NkyDataSyubetu.TimeData,
                                        NkyDataSyubetu.KaisuData
                                    ' Sets every entry of group "37" to "0". This is the same text
                                    ' used in the zeroing branch above, so both paths give group
                                    ' "37" an identical value.
                                    CalcValueGroupMap("37").Values.ToList.ForEach(Sub(s) s.ReturnValue = "0")
                            End Select
                        ' TextNoCode "6" targets group "39". It follows the same DataSyubetu rule
                        ' as TextNoCode "1" and group "37".
                        Case "6"
                            ' As for "1", only TimeData and KaisuData lead to zeroing here. Other
                            ' DataSyubetu values leave group "39" as it was.
                            Select Case hanteiRow.DataSyubetu
                                Case NkyDataSyubetu.TimeData,
                                     NkyDataSyubetu.KaisuData
                                    ' Every entry of group "39" gets "0", matching the value set
                                    ' for group "39" in the zeroing branch.
                                    CalcValueGroupMap("39").Values.ToList.ForEach(Sub(s) s.ReturnValue = "0")
                            End Select
                            '   0を占う場合はエリアコードチェックしない
                        Case "0"
                            ' Continue For inside the Select Case moves on to the next hantei row
                            ' of the same employee. A TextNoCode "0" row therefore affects group
                            ' "40" only when its ItemNoArgCode is "40".
                            If Not hanteiRow.ItemNoArgCode = "40" Then Continue For
                            ' KaisuData and TimeData both lead to the eight-character "00000000",
                            ' not the single "0" used for groups "37" and "39". This matches the
                            ' value written to group "40" in the zeroing branch.
                            Select Case hanteiRow.DataSyubetu
                                Case NkyDataSyubetu.KaisuData, NkyDataSyubetu.TimeData
                                    ' "00000000"を返す
                                    CalcValueGroupMap("40").Values.ToList.ForEach(Sub(s) s.ReturnValue = "00000000")
                            End Select
                    End Select
                Next
            End If
        Next
    End Sub

#End Region
End Class
