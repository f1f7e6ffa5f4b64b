' CalcKyuyo runs the payroll calculation behind the screen's calculate button as one fixed
' sequence of calls over the tables held in calcData, which the steps read and write in place. It
' turns the client's business-year start date into an eight-digit yyyyMMdd key string, builds the
' calc-decision table dtkeisankbn from the payment-date master and payroll detail rows, and passes
' both to the later steps. The steps run in phases: leave and attendance items, time items, item
' rows, formulas for attendance, payment and unit price, deductions, social insurance, income and
' resident tax, totals, then zero correction and unit conversion. Working tables are built by one
' step and consumed by later ones: time input kinds, non-taxable commute amounts, breakdown
' results, social insurance, tax and computer special-rule data. Because of that, moving a call
' earlier or later can leave a step reading values that have not been set yet.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcData
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "給与計算"
    ''' <summary>
    ''' 給与計算　画面の[計算]ボタンの処理を実行します。
    ''' </summary>
    Public Sub CalcKyuyo(ByVal usercontext As NkyUserContextData, ByVal calcData As NkyKyuyoCalcResultData)

        '給与計算区分Dataの取得
        Dim dtkeisankbn As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable = Nothing
        '時間入力区分Dataの取得
        Dim dtjikankbn As CNkyKyuyoJikanKbnData.C_NkyKyuyoJikanKbnDataTable = Nothing
        '社保計算Dataの取得
        Dim dtshaho As CNkyKyuyoShahoCalcData.C_NkyKyuyoShahoCalcDataTable = Nothing
        '月時金額（非課税）Dataの取得
        Dim dthikazei As CNkyTsukinhiHikazeiCalcData.C_NkyTsukinhiHikazeiCalcDataTable = Nothing
        '給与控除計算Dataの取得
        Dim dtkyuyokojo As CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcDataTable = Nothing
        '電算機特例計算Dataの取得
        Dim dtdensanki As CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcDataTable = Nothing

        'キーとなる年月日を顧問先の事業年度開始日から取得
        Dim kijunbi As Date = usercontext.Komonsaki.FromJigyoNendo
        'キーとなる年月日をString型で取得
        Dim strKijunbi As String = kijunbi.ToString("yyyyMMdd")

        ''以下、計算処理部分----------

        '過去の給与計算データを一覧で作成する
        dtkeisankbn = CreateKakotsukiHanteiData(strKijunbi, _
                    calcData.KyuyoShikyubiData.M_NkyKyuyoShikyubi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai).C_NkyKyuyoCalcHantei
        '処理する定期支給月の判定を行う --------
        Me.UpdateTeikiShikyuTsuki(calcData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai)
        '項目設定(有休付与日数)------------
        Me.UpdateKomokuSetteiYukyuFuyoNissu(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.ShainInfoData.M_NkyShainInfo)
        '今月の有休付与日数が手入力された時の前回有休付与日数の計算------
        UpdateShainZenkaiYukyuFuyoNissu(calcData.ShainInfoData.M_NkyShainInfo, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai)
        '今月の有休付与日数が強制上書きされるとき前回有休付与日数の計算------------
        UpdateShainZenkaiYukyuFuyoNissuOverWrite(calcData.ShainInfoData.M_NkyShainInfo, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai)
        '項目設定(有休繰越日数)------
        Me.UpdateKomokuSetteiYukyuKurikoshiNissu(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo, calcData.KyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai, calcData.KyuyoMeisaiKintaiZennenData.T_NkyKyuyoMeisaiKintai)
        '社員の有休繰越日数を求める。
        UpdateShainYukyuKurikoshiNissu(calcData.ShainInfoData.M_NkyShainInfo, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.BasicInfoData.M_NkyBasicInfo, calcData.KyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai, calcData.KyuyoMeisaiKintaiZennenData.T_NkyKyuyoMeisaiKintai)
        '項目設定(前月有休残日数_限度日数使用)
        UpdateKomokuSetteiZengetsuYukyuZanByGokeiGendoNissu(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo)
        '項目設定(前月有休残時間）ーーーーーーーーーーーーーー
        Me.UpdateKomokuSetteiZengetsuYukyuZanJikan(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo)
        '項目設定(有休付与時間割当）--------
        Me.UpdateKomokuSetteiYukyuFuyoJikanWariate(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.ShainInfoData.M_NkyShainInfo)
        '項目設定(減算項目)
        Me.UpdateKomokuSetteiGensanKomoku(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.KyuyoKintaiData.M_NkyKyuyoKintai)
        '項目設定(不足分) -------
        Me.UpdateKomokuSetteiFunMiman(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.BasicInfoData.M_NkyBasicInfo)

        'ーー項目設定(時間項目)-------------
        '時間入力区分Dataの取得
        dtjikankbn = CreateJikanNyuryokuKubunData(strKijunbi, _
                    calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.BasicInfoData.M_NkyBasicInfo).C_NkyKyuyoJikanKbn
        ' The time-input-kind table dtjikankbn is built just above from the attendance detail
        ' rows, dtkeisankbn and basic info. It is kept in scope for the whole method because
        ' Update45ChoZangyo, Update60ChoZangyo and UpdateTaniHenkou near the end take it again, so
        ' it must not be released here.
        Me.UpdateKomokuSetteiJikanKomoku(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, dtjikankbn)
        'ーー項目設定(時間項目)END-------------

        '以下の項目のデータを削除する
        Me.DeleteKomokuSetteiJikanKomoku(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo)

        'ーー項目設定(欠勤項目)------------
        Me.AddKyuyoCalcKintai(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoKintaiData.M_NkyKyuyoKintai, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake, calcData.KyuyoKeisanTableData.M_NkyKyuyoKeisanTable)
        '４・５表残業項目属性コードの更新------------
        Me.Update45HOverZangyoKomokuZokuseiCode(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, strKijunbi, dtkeisankbn, calcData.KyuyoKintaiData.M_NkyKyuyoKintai, calcData.KyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei)

        ' Adds unit-price item rows to the unit-price detail table from the unit-price master, the
        ' per-employee unit-price master and the formula and breakdown masters. It runs after the
        ' delete step has been given all four item tables, and before UpdateTankaKoumokuKeisanKbn
        ' and UpdateTankaByShainKyuyoTanka set values on those rows.
        Me.AddKyuyoCalcTanka(calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka, strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoTankaData.M_NkyKyuyoTanka, calcData.ShainKyuyoTankaData.M_NkyShainKyuyoTanka, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake)

        ' Adds payment item rows in the same way, from the payment master and the per-employee
        ' payment master. Later payment steps such as UpdateShikyuKoumokuKeisanKbn,
        ' UpdateShikyuByShainKyuyoShikyu and the payment formula loop work on the rows added here.
        Me.AddKyuyoCalcShikyu(calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu, calcData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake)

        ' Adds deduction item rows from the deduction master and the per-employee deduction
        ' master. The deduction setting, breakdown and formula steps further down update these
        ' rows, and the social insurance and tax steps write into the same deduction table.
        Me.AddKyuyoCalcKojo(calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoKojoData.M_NkyKyuyoKojo, calcData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake)

        'まず今月有休残、今月時間残を求める。

        '今月有休残の計算------------
        UpdateTogetsuYukyuZan(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo)

        'ーーーーーーーーーーーーーーーー
        '今月時間残に設定する
        UpdateTogetsuJikanZan(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo)

        'ーー45表残業６０時間を45表残業時間に加算-----------
        Me.Update45ChoZangyo(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, dtjikankbn, calcData.BasicInfoData.M_NkyBasicInfo)

        'ーー60時間超残業 が0より大きい場合以下の処理を行う----------
        Me.Update60ChoZangyo(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, dtjikankbn, calcData.BasicInfoData.M_NkyBasicInfo)
        '全前の60時間超残業を０にする
        UpdateZenzen60ChoZangyo(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.KyuyoMeisaiData.T_NkyKyuyoMeisai, calcData.KyuyoMeisaiZennenData.T_NkyKyuyoMeisai, calcData.ShainInfoData.M_NkyShainInfo)

        '前月振変時間と今月振替休暇時間を前月有休残時間に加算
        Me.UpdateFurikaeKanoZanAndTeateJikan(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo)

        '前月当月振替時間を加算
        Me.UpdateZengetsuTogetsuFurikaeJikan(strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo)

        '翌月振替可能残の計算(有休残の表示設定が有の場合)
        Me.UpdateYokugetsuFurikaeKanoZan(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo)

        '60時間超残業を時間単位に変換  ----------
        Me.Update60ChoZangyoConvertToJikanTani(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn)

        '翌月振替可能残時間、振替可能残時間の時間単位変換処理 ----------
        Me.UpdateFurikaeZanJikanConvertToJikanTani(strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn)

        'ーー項目設定(欠勤項目の欠勤減額判定)-----------
        '項目設定(欠勤項目の欠勤減額判定)
        Me.UpdateKintaiKagenKbn(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.KyuyoKintaiData.M_NkyKyuyoKintai)
        '労働日数の計算(項目設定（労働日数）」 ----------------
        Me.UpdateRodoNissu(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.BasicInfoData.M_NkyBasicInfo, calcData.CalenderData.M_NkyCalender, calcData.KoyouKbnCalenderData.M_NkyKoyouKbnCalender)

        '項目設定(欠勤項目の計算種別→計算処理) --------
        ' 欠勤項目の設定一覧用クラスの取得
        Dim lstKintaiKeisan As List(Of KeisanShikiItem)
        ' The list holds one entry for each attendance item key (KoumokuKbn, KoumokuID,
        ' KoyouKbnID). It is taken from the attendance master, the formula master and the payroll
        ' rows, and each entry drives one pass of the loop below. An empty list skips the formula
        ' work, and the second UpdateKintaiKagenKbn call still runs.
        lstKintaiKeisan = GetKintaiKeisanShikiItem(strKijunbi, calcData.KyuyoKintaiData.M_NkyKyuyoKintai, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoCalcData.T_NkyKyuyoMeisai)
        ' data is reassigned by CreateKintaiKeisanData on each pass, so every item starts from its
        ' own work table built from the attendance detail rows and the formula master.
        Dim data As CNkyKyuyoCalcData
        ' For each item, UpdateKintaiKeisanShiki runs with step index i = 1, 2, 3, 4, 5 in that
        ' order, five calls per item, all on the same data.C_NkyKyuyoCalc table.
        ' UpdateKintaiCalcResult then copies that table's result into the attendance detail row
        ' for the same key triple. Adding a step position means changing the upper bound here.
        For Each item As KeisanShikiItem In lstKintaiKeisan
            ' 給与計算データの取得（KoyouKbnID取得）
            data = CreateKintaiKeisanData(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, item.KoumokuKbn, item.KoumokuID, item.KoyouKbnID)
            ' 給与計算データの更新（1～5,KoyouKbnID）
            For i As Integer = 1 To 5
                ' 基準日をキーにして項目設定を行う
                Me.UpdateKintaiKeisanShiki(strKijunbi, data.C_NkyKyuyoCalc, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, _
                    calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, i, item.KoumokuKbn, item.KoumokuID, item.KoyouKbnID)
            Next

            '給与欠勤項目に計算結果を設定する
            Me.UpdateKintaiCalcResult(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, data.C_NkyKyuyoCalc, item.KoumokuKbn, item.KoumokuID, item.KoyouKbnID)
        Next
        ' The list is dropped once every item has been processed. UpdateKintaiKagenKbn runs a
        ' second time right after, so the absence-reduction setting is applied again to the
        ' attendance values the formula loop has just written.
        lstKintaiKeisan = Nothing

        '項目設定(欠勤項目の欠勤減額判定)
        Me.UpdateKintaiKagenKbn(strKijunbi, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, calcData.KyuyoKintaiData.M_NkyKyuyoKintai)

        '税，保険計算用の単価項目の計算区分の設定 ----------
        Me.UpdateTankaKoumokuKeisanKbn(strKijunbi, calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka, dtkeisankbn, calcData.KyuyoTankaData.M_NkyKyuyoTanka)

        '項目設定(単価項目)---------
        Me.UpdateTankaByShainKyuyoTanka(strKijunbi, calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka, dtkeisankbn, calcData.ShainKyuyoTankaData.M_NkyShainKyuyoTanka)

        '項目設定(支給項目)
        '税，保険計算用の支給項目の計算区分の設定
        Me.UpdateShikyuKoumokuKeisanKbn(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dtkeisankbn, calcData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoKeisanTableData.M_NkyKyuyoKeisanTable, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu)

        'ーー項目設定(支給項目)--------------
        Me.UpdateShikyuByShainKyuyoShikyu(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dtkeisankbn, calcData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu)

        'ーー振替手当(支給項目）の設定-----------
        Me.UpdateFurikaeTeate(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dtkeisankbn, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu, calcData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, calcData.KyuyoMeisaiData.T_NkyKyuyoMeisai, calcData.KyuyoMeisaiZennenData.T_NkyKyuyoMeisai, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo)

        ' 支給項目の設定一覧用クラスの作成
        Dim lstSikyuKeisan As List(Of KeisanShikiItem)
        ' The list holds one entry for each payment item key triple that has calc-table settings,
        ' taken from the payment master and the calc-table master. It drives the payment formula
        ' loop, which runs after the transfer allowance and the per-employee payment values have
        ' been set.
        lstSikyuKeisan = GetShikyuKeisanTableItem(strKijunbi, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu, calcData.KyuyoKeisanTableData.M_NkyKyuyoKeisanTable, calcData.KyuyoCalcData.T_NkyKyuyoMeisai)
        ' dataSikyu is reassigned by CreateShikyuKeisanData on each pass. It is built from the
        ' payment detail rows, the calc-table master and the per-employee payment master for that
        ' item's key.
        Dim dataSikyu As CNkyKyuyoCalcData
        ' Each payment item gets calc-table steps 1 to 4, four calls rather than the five used for
        ' attendance and deductions. UpdateShikyuKeisanTable also receives the attendance detail
        ' table, so a payment value can come from attendance figures finished above.
        ' UpdateShikyuCalcResult then writes the result back, using the payment master and basic
        ' info.
        For Each item As KeisanShikiItem In lstSikyuKeisan
            ' 給与計算データの取得
            dataSikyu = CreateShikyuKeisanData(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dtkeisankbn, calcData.KyuyoKeisanTableData.M_NkyKyuyoKeisanTable, calcData.ShainKyuyoShikyuData.M_NkyShainKyuyoShikyu, item.KoumokuKbn, item.KoumokuID, item.KoyouKbnID)
            ' 給与計算データの更新（1～4,KoyouKbnID）
            For iteratorPos As Integer = 1 To 4
                '基準日をキーにして項目設定を行う
                Me.UpdateShikyuKeisanTable(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dataSikyu.C_NkyKyuyoCalc, calcData.KyuyoKeisanTableData.M_NkyKyuyoKeisanTable, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, iteratorPos, item.KoumokuKbn, item.KoumokuID, item.KoyouKbnID)
            Next

            '給与支給項目に計算結果を設定する
            Me.UpdateShikyuCalcResult(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dataSikyu.C_NkyKyuyoCalc, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu, calcData.BasicInfoData.M_NkyBasicInfo, item.KoumokuKbn, item.KoumokuID, item.KoyouKbnID)

        Next
        ' The list is dropped after the loop. The taxable and non-taxable flags and the payment
        ' absence-reduction setting are applied next, so they act on the formula results written
        ' above.
        lstSikyuKeisan = Nothing

        '項目設定(所得税課税対象，非課税枠対象)
        Me.UpdateShikyuKazeiAndHiKazeiTaisho(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dtkeisankbn, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu)

        '項目設定(支給項目の欠勤減額判定)
        Me.UpdateShikyuKagenKbn(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dtkeisankbn, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu)

        '給与項目に月時手当の計算の標準設定区分設定する --------
        Me.UpdateTsukinhiKoumokuSetteichiKbn(strKijunbi, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo)


        ' UpdateTsukinhi fills the commute allowance from the current and prior-year commute pass
        ' masters, attendance, commute kind and basic info. It returns the non-taxable commute
        ' table dthikazei, which is held until UpdateKyuyoCalcShikyuShikyuKazeiTaisho takes it.
        ' CalcKyuyoShikyu then runs with False, the unit-price formulas and the over-60-hour
        ' overtime rates are set, and CalcKyuyoShikyu runs again with True. Payment amounts are
        ' therefore computed once before the unit prices are final and once after.
        dthikazei = Me.UpdateTsukinhi(
                strKijunbi, _
                calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, _
                dtkeisankbn, _
                calcData.ShainInfoData.M_NkyShainInfo, _
                calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, _
                calcData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki, _
                calcData.ShainTsukinTeikiZennenData.M_NkyShainTsukinTeiki, _
                calcData.KyuyoCalcData.T_NkyKyuyoMeisai, _
                calcData.BasicInfoData.M_NkyBasicInfo, _
                calcData.KyuyoShikyuData.M_NkyKyuyoShikyu, _
                calcData.TsukinKbnData.M_NkyTsukinKbn)

        '給与項目に支給の計算処理を行う -------------
        Me.CalcKyuyoShikyu(calcData, strKijunbi, dtkeisankbn, False)
        '給与項目に単価項目の計算式を設定する -----------
        Me.UpdateTankaKeisanShiki(strKijunbi, _
          calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka, _
          dtkeisankbn, _
          calcData.BasicInfoData.M_NkyBasicInfo, _
          calcData.KoyouKbnData.M_NkyKoyouKbn, _
          calcData.CalenderData.M_NkyCalender, _
          calcData.KoyouKbnCalenderData.M_NkyKoyouKbnCalender, _
          calcData.ShainInfoData.M_NkyShainInfo, _
          calcData.YakushokuData.M_NkyYakushoku, _
          calcData.KyuyoTankaData.M_NkyKyuyoTanka, _
          calcData.KyuyoShikyuData.M_NkyKyuyoShikyu, _
          calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, _
          calcData.ShainKyuyoTankaData.M_NkyShainKyuyoTanka, _
          calcData.KyuyoCalcData.T_NkyKyuyoMeisai, _
          calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, _
          calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu)

        'ーー項目設定(単価項目)END----------
        ' ４５表残業６０時間超部分の超過単価を設定する------
        Me.Update60ChoZangyoTanka(strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka)

        '給与項目に支給の計算処理を行う 
        Me.CalcKyuyoShikyu(calcData, strKijunbi, dtkeisankbn, True)

        ''以上、計算処理部分 -------
        '給与項目の月時一括支給処理の支給計算実行-------
        Me.UpdateKyuyoCalcTsukinIkkatsuShikyu(calcData.KyuyoCalcData.T_NkyKyuyoMeisai, strKijunbi, dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo, calcData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, calcData.BasicInfoData.M_NkyBasicInfo, calcData.KyuyoShikyuData.M_NkyKyuyoShikyu, calcData.TsukinKbnData.M_NkyTsukinKbn)

        '給与項目の支給項目の所得税課税対象，非課税枠対象項目を計算する -------
        Me.UpdateKyuyoCalcShikyuShikyuKazeiTaisho(calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, strKijunbi, dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo, calcData.TsukinKbnData.M_NkyTsukinKbn, dthikazei, calcData.KyuyoCalcData.T_NkyKyuyoMeisai)

        '----項目設定(合計) 一旦更新しておく --------
        '課税合計と非課税合計を同時に更新してしまう

        Me.UpdateKyuyoCalcKazeiHikazeiChinginSHoshuShiharaiTotalShikyu(calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu)

        ' UpdateNenTotal receives the current payroll row together with the saved payroll and
        ' bonus detail tables, so the year totals draw on both kinds of detail. It runs after the
        ' taxable and non-taxable totals have been updated just above.
        Me.UpdateNenTotal(calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoMeisaiData.T_NkyKyuyoMeisai, calcData.ShoyoMeisaiData.T_NkyShoyoMeisai)

        ' Sets dependent-related values on the payroll row from the user context, the employee,
        ' the spouse master and the dependent master. It runs before every deduction, social
        ' insurance and tax step below.
        Me.UpdateKyuyoCalcFuyosu(usercontext, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, strKijunbi, dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo, calcData.ShainHaigushaData.M_NkyShainHaigusha, calcData.ShainFuyoshaData.M_NkyShainFuyosha)

        '----控除項目--------
        '設定基本登録の端数処理設定を取得
        Dim hasuShori As String = calcData.BasicInfoData.M_NkyBasicInfo(0).KojoHasuShori

        '項目設定(控除項目)
        Me.UpdateKojoKoumokuKeisanKbn(strKijunbi, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, dtkeisankbn, calcData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoKojoData.M_NkyKyuyoKojo)

        '税，保険計算用の控除項目の計算区分の設定
        Me.UpdateKojoByShainKyuyoKojo(strKijunbi, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, dtkeisankbn, calcData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo)

        '控除項目の計算内訳の一覧を取得
        Dim lstKeisanUchiwake As List(Of KeisanShikiItem)
        ' The literal "4" is passed as given to select the breakdown entries. Each returned entry
        ' is a key triple for one pass of the breakdown loop below.
        lstKeisanUchiwake = GetKeisanUchiwakeItem(strKijunbi, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, "4")
        ' 給与項目の控除項目の項目設定の計算式設定の計算内訳CLASS作成
        Dim dataUchiwake As New CNkyKyuyoCalcUchiwakeData
        ' dataUchiwake is created once before this loop and shared by all items;
        ' CreateKeisanUchiwake prepares it for each item's key. The whole breakdown, including
        ' UpdateKeisanUchiwakeKekkaHasu, finishes before the deduction formula loop starts,
        ' because UpdateKojoKeisanShiki reads dataUchiwake.C_NkyKyuyoCalcUchiwake.
        For Each item As KeisanShikiItem In lstKeisanUchiwake
            ' 給与項目の控除項目の項目設定の計算式設定の計算内訳Classの初期化
            Me.CreateKeisanUchiwake(item.KoyouKbnID, item.KoumokuKbn, item.KoumokuID, strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake, dtkeisankbn, dataUchiwake)
            ' 給与項目の控除項目の項目設定の計算式設定の計算内訳の更新（1～5,KoyouKbnID）
            For i As Integer = 1 To 5
                ' Breakdown steps 1 to 5 run in order for the current item. Each step can see all
                ' four item tables and hasuShori, the deduction rounding setting taken from the
                ' first basic-info row; that row must exist or the earlier read fails.
                Me.UpdateKojoKeisanShikiUchiwake(item.KoyouKbnID, item.KoumokuKbn, item.KoumokuID, strKijunbi, dataUchiwake.C_NkyKyuyoCalcUchiwake, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake, calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, hasuShori, i)
            Next
        Next
        ' 計算内訳の結果の端数処理を行う
        Me.UpdateKeisanUchiwakeKekkaHasu(strKijunbi, dataUchiwake.C_NkyKyuyoCalcUchiwake, calcData.KyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake, hasuShori)
        ' 給与項目の控除項目の項目設定の計算式設定の計算方法種別一覧を取得する
        Dim lstKojoKeisan As List(Of KeisanShikiItem)
        ' The list holds one entry for each deduction item key triple with formula settings, taken
        ' from the deduction master, the formula master and the payroll rows.
        lstKojoKeisan = GetKojoKeisanShikiItem(strKijunbi, calcData.KyuyoKojoData.M_NkyKyuyoKojo, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.KyuyoCalcData.T_NkyKyuyoMeisai)
        ' dataKojo is reassigned by CreateKojoKeisan on each pass, from the deduction detail rows,
        ' the formula master and the per-employee deduction master.
        Dim dataKojo As CNkyKyuyoCalcData
        ' For each deduction item, formula steps 1 to 5 run on the same dataKojo.C_NkyKyuyoCalc
        ' table. UpdateKojoKeisanKekka then writes the result into the deduction detail row, using
        ' hasuShori for rounding.
        For Each item As KeisanShikiItem In lstKojoKeisan
            ' 給与項目の控除項目の項目設定の計算式設定の計算方法種別ごとに計算データClassを作成
            dataKojo = Me.CreateKojoKeisan(item.KoyouKbnID, item.KoumokuKbn, item.KoumokuID, strKijunbi, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, dtkeisankbn, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, calcData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo)
            'ーー給与項目の控除項目の計算式の更新（1～5）
            For i As Integer = 1 To 5
                ' Each step receives the payment, deduction, attendance and unit-price tables and
                ' the breakdown results, so a deduction formula can refer to amounts fixed in all
                ' the earlier phases. Employee info and the per-employee deduction master are
                ' passed as well.
                Me.UpdateKojoKeisanShiki(item.KoyouKbnID, item.KoumokuKbn, item.KoumokuID, strKijunbi, _
                                         calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, _
                                         dataKojo.C_NkyKyuyoCalc, calcData.KyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki, _
                                         calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka, _
                                         dataUchiwake.C_NkyKyuyoCalcUchiwake, calcData.KyuyoKojoData.M_NkyKyuyoKojo, _
                                         calcData.ShainInfoData.M_NkyShainInfo, calcData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo, _
                                         hasuShori, i)
            Next
            '給与項目の控除項目の計算結果部分を更新する-------
            Me.UpdateKojoKeisanKekka(item.KoyouKbnID, item.KoumokuKbn, item.KoumokuID, strKijunbi, _
                                     calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, dataKojo.C_NkyKyuyoCalc, _
                                     calcData.KyuyoKojoData.M_NkyKyuyoKojo, hasuShori)
        Next
        ' The breakdown data is dropped only after the deduction formula loop, which is its last
        ' reader in this method.
        dataUchiwake = Nothing
        ' -----社会保険料の計算 -----
        ' 社会保険料計算Dataの作成処理
        dtshaho = Me.CreateShakaihokenCalcData(strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.ShainKanyuRirekiData.M_NkyShainKanyuRireki, calcData.KoyouRyoritsuData.M_NkyKoyouRyoritsu, calcData.ShainRyoritsuData.M_NkyShainRyoritsu, calcData.ShainToukyuRirekiData.M_NkyShainToukyuRireki, calcData.ShainHokenData.M_NkyShainHoken, calcData.KyuyoKojoData.M_NkyKyuyoKojo, calcData.HokenData.M_NkyHoken, calcData.ShainInfoData.M_NkyShainInfo, calcData.BasicInfoData.M_NkyBasicInfo).C_NkyKyuyoShahoCalc
        '健康,厚生，介護，年金の計算
        For i As Integer = 1 To 5
            ' UpdateShakaihokenKeisan runs five times, with i = 1 to 5, over the same dtshaho
            ' table. dtshaho is built just above from the enrollment history, the rate, grade and
            ' insurance masters and the current payroll row. The health insurance correction runs
            ' only after all five passes.
            Me.UpdateShakaihokenKeisan(usercontext, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtshaho, calcData.KyuyoShikyubiData.M_NkyKyuyoShikyubi, calcData.BasicInfoData.M_NkyBasicInfo, i, calcData.RyoritsuData.M_NkyRyoritsu)
        Next
        ' 健康保険補正額計算の実行
        Me.UpdateKenkouhokenHosei(calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtshaho, calcData.BasicInfoData.M_NkyBasicInfo, calcData.RyoritsuData.M_NkyRyoritsu)
        ' dtshaho is dropped after the correction. As the existing note says, income tax is
        ' calculated only after social insurance, so UpdateHoteiKojoKei sums the statutory
        ' deductions first and the tax data is built afterwards.
        dtshaho = Nothing
        ' -----社会保険料の計算END---
        ' 控除項目計の項目設定
        Me.UpdateHoteiKojoKei(calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo)

        '所得税の計算は社会保険料の計算が完了してから実行する。

        ' 所得税計算用Data取得
        dtkyuyokojo = Me.CreateShotokuzeiCalcData(strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo, calcData.KyuyoKojoData.M_NkyKyuyoKojo, calcData.BasicInfoData.M_NkyBasicInfo).C_NkyKyuyoZeiCalc
        ' 電算機特例計算用Data取得
        dtdensanki = Me.CreateDensankiTokureiCalcData(strKijunbi, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, dtkyuyokojo).C_NkyDensankiTokureiCalc
        ' 電算機特例計算1～3の計算
        Me.UpdateTokureiKeisan1(dtdensanki, strKijunbi, dtkeisankbn, calcData.KyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1)
        ' The computer special-rule calculation runs in three steps that update dtdensanki in
        ' order 1, 2, 3. Step 2 also uses the income tax data dtkyuyokojo, the special-rule base
        ' table and the spouse master.
        Me.UpdateTokureiKeisan2(dtdensanki, strKijunbi, dtkeisankbn, dtkyuyokojo, calcData.KyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2, calcData.KyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKiso, calcData.ShainHaigushaData.M_NkyShainHaigusha)
        ' Step 3 completes dtdensanki. UpdateShotokuZeiKo then reads it together with dtkyuyokojo
        ' to set the tax for the Ko category.
        Me.UpdateTokureiKeisan3(dtdensanki, strKijunbi, dtkeisankbn, calcData.KyuyoGensenTokurei3Data.M_NkyKyuyoGensenTokurei3)

        '----控除項目------
        ' 所得税の計算式設定がない社員の所得税課税支給額を設定
        Me.UpdateShotokuZeiKeisanNashi(calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, dtkeisankbn, dtkyuyokojo, calcData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo)
        ' 項目設定（甲区分）所得税課税支給額合計から社会保険料等の額を控除して甲による所得税額を設定する-------
        Me.UpdateShotokuZeiKo(calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, dtkeisankbn, dtkyuyokojo, dtdensanki)
        ' 項目設定（乙区分）所得税課税支給額を乙による所得税額を設定する-------
        Me.UpdateShotokuZeiOtsu(calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, strKijunbi, dtkeisankbn, dtkyuyokojo, calcData.KyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuran, calcData.KyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu, calcData.KyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojo, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoKojoData.M_NkyShainKyuyoKojo)
        ' 住民税の計算
        Me.UpdateJyuminzei(usercontext, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, strKijunbi, dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainJyuminzeiData.M_NkyShainJyuminzei, calcData.BasicInfoData.M_NkyBasicInfo, calcData.KyuyoShikyubiData.M_NkyKyuyoShikyubi)
        ' 定額減税区分が設定されている場合には月次減税額を計算

        If calcData.BasicInfoData.M_NkyBasicInfo(0).TeigakuGenzeiKbn = True Then
            ' Runs only when TeigakuGenzeiKbn on the first basic-info row is True. It comes after
            ' income tax and resident tax and before UpdateKojoGokei, so the deduction total is
            ' computed after any monthly reduction has been set.
            Me.UpdateGetsujiGenzei(dtkeisankbn, calcData.ShainInfoData.M_NkyShainInfo, calcData.KyuyoCalcData.T_NkyKyuyoMeisai, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, calcData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo)
        End If

        ' 項目設定(控除項目計）
        Me.UpdateKojoGokei(calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo)

        ' 項目設定(控除総計）
        Me.UpdateKojoSoKei(calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn)


        ' 項目設定（差引支給）
        Me.UpdateSashihiki(calcData.KyuyoCalcData.T_NkyKyuyoMeisai, dtkeisankbn, calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu, calcData.KyuyoCalcSonotaData.T_NkyKyuyoMeisaiSonota)


        ' In VB, dts(4) declares five elements, indexes 0 to 4, one slot for each item table
        ' below.
        Dim dts(4) As DataTable
        dts(0) = calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai '給与計算欠勤項目テーブル
        dts(1) = calcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka '給与計算単価項目テーブル
        dts(2) = calcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu '給与計算支給項目テーブル
        dts(3) = calcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo '給与計算控除項目テーブル
        dts(4) = calcData.KyuyoCalcSonotaData.T_NkyKyuyoMeisaiSonota 'その他項目テーブル

        ' UpdateZeroHosei is applied to each of the five tables with dtkeisankbn. It runs after
        ' UpdateSashihiki, so the net pay step sees the values before this zero correction.
        For Each dt As DataTable In dts
            ' 項目設定(0を０円に)
            Me.UpdateZeroHosei(dt, dtkeisankbn)
        Next
        ' The array is dropped. Unit conversion of the attendance table with dtjikankbn and the
        ' input flag setting are the last two steps.
        dts = Nothing


        ' 項目設定(単位変換) --------
        Me.UpdateTaniHenkou(calcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai, dtkeisankbn, dtjikankbn, calcData.BasicInfoData.M_NkyBasicInfo)
        '入力区分の設定
        Me.UpdateInputFlg(strKijunbi, calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, _
                        dtkeisankbn, calcData.KyuyoCalcData.T_NkyKyuyoMeisai)
        'ここまでが事前の必要な計算処理部分 ----------


    End Sub
    '
#End Region

End Class
