' Runs a bonus calculation over bonus-detail input and writes the results back into that same
' input. CalcMeisai and CalcInputSheet each copy the four detail tables (main, shikyu, kojo,
' sonota) into a calculation dataset, run CalcShoyo on it, then copy the calculated tables back
' and return the caller's dataset. GetShoyoCalcData loads the calculation dataset through
' NkyShoyoCalcMeisaiInputDac and attaches four new, empty calculation tables that the copy step
' fills. CalcShoyo builds a judgment table from the calc rows and the client's fiscal-year start,
' then passes it through a fixed sequence of update steps. CopyTableData moves rows in both
' directions and always replaces the destination's contents.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


<ClassVersion("1.0.0")>
Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 賞与明細入力処理　賞与算出処理
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcMeisai(ByVal usercontext As NkyUserContextData, ByVal ds As NkyShoyoMeisaiInputResultData) As NkyShoyoMeisaiInputResultData
        ' Master data is loaded only when the dataset does not already carry it, so a second call
        ' on the same dataset reuses the earlier load. In that case, the key comes from the first
        ' detail row, so T_NkyShoyoMeisai must then hold at least one row or the (0) index throws.
        If ds.ShoyoCalcResultData Is Nothing Then
            ' KanriID is turned into a string because GetShoyoCalcData takes the key as a string,
            ' matching the signature CalcInputSheet uses.
            Dim kanrId = ds.NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).KanriID.ToString
            Dim kai = ds.NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).Kai
            ' When this branch runs, the four calculation tables arrive empty and are filled only
            ' by the copy that follows.
            ds.ShoyoCalcResultData = GetShoyoCalcData(usercontext, kanrId, kai)
        End If
        ' Each calculation table is cleared before the copy, so leftover results from a reused
        ' ShoyoCalcResultData never mix with the current input.
        MoveDataMeisaiToShoyoCalcResult(ds.NkyShoyoMeisaiData.T_NkyShoyoMeisai, _
                                        ds.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, _
                                        ds.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, _
                                        ds.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota, _
                                        ds.ShoyoCalcResultData)
        ' CalcShoyo works only on the calculation tables. The detail tables keep their input
        ' values until the copy back below.
        CalcShoyo(usercontext, ds.ShoyoCalcResultData)
        ' Every existing row in the four detail tables is removed and replaced by the calculated
        ' rows. Any reference a caller holds to an old detail row no longer points into the table
        ' afterwards.
        MoveDataShoyoCalcResultToMeisai(ds.ShoyoCalcResultData, _
                                        ds.NkyShoyoMeisaiData.T_NkyShoyoMeisai, _
                                        ds.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, _
                                        ds.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, _
                                        ds.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota)
        ' The same dataset instance that was passed in is returned, changed in place.
        Return ds
    End Function

    ''' <summary>
    ''' 賞与入力シート　賞与算出処理
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcInputSheet(ByVal usercontext As NkyUserContextData, ByVal ds As NkyShoyoInputSheetResultData, ByVal kanriID As String, ByVal kai As Integer) As NkyShoyoInputSheetResultData
        ' Unlike CalcMeisai, this always reloads master data for the given kanriID and kai. It
        ' discards any ShoyoCalcResultData already on the dataset and reads no key from the detail
        ' rows, so an empty detail table does not throw here.
        ds.ShoyoCalcResultData = GetShoyoCalcData(usercontext, kanriID, kai)
        ' As in CalcMeisai, this copy must come after the load. The load installs new empty
        ' calculation tables, which would otherwise wipe the copied input.
        MoveDataMeisaiToShoyoCalcResult(ds.NkyShoyoMeisaiData.T_NkyShoyoMeisai, _
                                        ds.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, _
                                        ds.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, _
                                        ds.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota, _
                                        ds.ShoyoCalcResultData)
        ' The same calculation steps run here as in CalcMeisai, with the same user context.
        CalcShoyo(usercontext, ds.ShoyoCalcResultData)
        ' The detail tables are rebuilt wholesale from the calculated rows, exactly as in
        ' CalcMeisai.
        MoveDataShoyoCalcResultToMeisai(ds.ShoyoCalcResultData, _
                                        ds.NkyShoyoMeisaiData.T_NkyShoyoMeisai, _
                                        ds.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, _
                                        ds.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, _
                                        ds.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota)
        ' The caller's dataset is returned after being modified in place.
        Return ds
    End Function

    ''' <summary>
    ''' 賞与計算用データ取得
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="kai"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetShoyoCalcData( _
                 ByVal userContext As NkyUserContextData _
             , ByVal kanriID As String _
             , ByVal kai As Integer _
             , Optional ByVal con As SqlConnection = Nothing _
             , Optional ByVal trans As SqlTransaction = Nothing _
         ) As NkyShoyoCalcResultData

        ' A new data-access object is made per call. con and trans pass through unchanged, so a
        ' caller working inside a transaction can read with the same connection.
        Dim dac As New NkyShoyoCalcMeisaiInputDac
        Dim result = dac.SelectCalcData(userContext, kanriID, kai, con, trans)
        ' The four calculation tables are replaced here with new, empty datasets, overwriting
        ' whatever the selection returned in those properties. MoveDataMeisaiToShoyoCalcResult
        ' must run before CalcShoyo, or the calculation sees no input rows.
        result.ShoyoCalcData = New NkyShoyoCalcData
        result.ShoyoCalcShikyuData = New NkyShoyoCalcShikyuData
        result.ShoyoCalcKojoData = New NkyShoyoCalcKojoData
        result.ShoyoCalcSonotaData = New NkyShoyoCalcSonotaData
        Return result

    End Function

    ''' <summary>
    ''' 賞与明細のデータを賞与計算用データに移送する
    ''' </summary>
    ''' <param name="srcShoyoMeisai"></param>
    ''' <param name="srcShoyoMeisaiShikyu"></param>
    ''' <param name="srcShoyoMeisaiKojo"></param>
    ''' <param name="srcShoyoMeisaiSonota"></param>
    ''' <param name="dest"></param>
    ''' <remarks></remarks>
    Private Sub MoveDataMeisaiToShoyoCalcResult( _
                ByVal srcShoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable _
            , ByVal srcShoyoMeisaiShikyu As NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuDataTable _
            , ByVal srcShoyoMeisaiKojo As NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoDataTable _
            , ByVal srcShoyoMeisaiSonota As NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaDataTable _
            , ByVal dest As NkyShoyoCalcResultData _
        )

        ' Each detail table is paired with the calculation table of the same kind. The four copies
        ' touch separate tables, so their order does not affect the result.
        CopyTableData(srcShoyoMeisai, dest.ShoyoCalcData.T_NkyShoyoCalc)
        CopyTableData(srcShoyoMeisaiShikyu, dest.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu)
        CopyTableData(srcShoyoMeisaiKojo, dest.ShoyoCalcKojoData.T_NkyShoyoCalcKojo)
        CopyTableData(srcShoyoMeisaiSonota, dest.ShoyoCalcSonotaData.T_NkyShoyoCalcSonota)

    End Sub

    ''' <summary>
    ''' 賞与計算用データのデータを賞与明細データに移送する
    ''' </summary>
    ''' <param name="src"></param>
    ''' <param name="destShoyoMeisai"></param>
    ''' <param name="destShoyoMeisaiShikyu"></param>
    ''' <param name="destShoyoMeisaiKojo"></param>
    ''' <param name="destShoyoMeisaiSonota"></param>
    ''' <remarks></remarks>
    Private Sub MoveDataShoyoCalcResultToMeisai( _
                ByVal src As NkyShoyoCalcResultData _
            , ByVal destShoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable _
            , ByVal destShoyoMeisaiShikyu As NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuDataTable _
            , ByVal destShoyoMeisaiKojo As NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoDataTable _
            , ByVal destShoyoMeisaiSonota As NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaDataTable _
        )

        ' This is the reverse of MoveDataMeisaiToShoyoCalcResult, with the same four pairings in
        ' the opposite direction.
        CopyTableData(src.ShoyoCalcData.T_NkyShoyoCalc, destShoyoMeisai)
        CopyTableData(src.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu, destShoyoMeisaiShikyu)
        CopyTableData(src.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, destShoyoMeisaiKojo)
        CopyTableData(src.ShoyoCalcSonotaData.T_NkyShoyoCalcSonota, destShoyoMeisaiSonota)

    End Sub

    ''' <summary>
    ''' テーブルのデータ移送
    ''' </summary>
    ''' <param name="sourceTable"></param>
    ''' <param name="destTable"></param>
    ''' <remarks></remarks>
    Private Sub CopyTableData(ByVal sourceTable As DataTable, ByVal destTable As DataTable)
        ' Clear removes every destination row outright instead of marking rows deleted. The
        ' destination then holds exactly the source rows, and an empty source leaves an empty
        ' destination.
        destTable.Clear()
        ' BeginLoadData turns off notifications, index upkeep and constraint checks while rows are
        ' added. EndLoadData turns them back on and can throw if the copied rows break the
        ' destination's constraints.
        destTable.BeginLoadData()
        ' The source rows are materialised into a list and copied in the source's enumeration
        ' order, so the destination keeps the same row order.
        sourceTable.AsEnumerable.ToList.ForEach( _
            Sub(sourceRow)
                ' The new row takes the destination's schema and default values. It is handed to
                ' SetDataRowAllValue with the source row while still detached, then added, so it
                ' enters the table with RowState Added rather than Modified.
                Dim destRow As DataRow = destTable.NewRow
                SetDataRowAllValue(sourceRow, destRow)
                destTable.Rows.Add(destRow)
            End Sub _
        )
        ' This call must be paired with BeginLoadData above; if it is skipped, the destination
        ' stays with constraints and notifications suspended.
        destTable.EndLoadData()
    End Sub

    ''' <summary>
    ''' 賞与算出
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="calcData"></param>
    ''' <remarks></remarks>
    Public Sub CalcShoyo(ByVal usercontext As NkyUserContextData, ByVal calcData As NkyShoyoCalcResultData)
        ' The client's fiscal-year start (FromJigyoNendo) is used as the applicable date. It is
        ' formatted as an eight-digit yyyyMMdd string, which is passed to every later step that
        ' takes a date, and CreateKakotsukiHanteiData splits it back into year, month and day.
        Dim tekiyoDate As String = usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")

        'トクレイ計算用の支給月数取得
        Dim tokureiShikyuTsukisu As Integer = GetTokureiShikyuTsukisu(calcData.BasicInfoData.M_NkyBasicInfo, calcData.KyuyoShikyubiData.M_NkyKyuyoShikyubi)

        ' hanteiData is the shared key list that every following step receives. It is built once
        ' from the calc rows, so rows added to T_NkyShoyoCalc after it is built are not covered by
        ' it.
        Dim hanteiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable = Nothing

        '履歴日付判定データの作成
        hanteiData = CreateKakotsukiHanteiData(tekiyoDate, calcData.ShoyoCalcData.T_NkyShoyoCalc).C_NkyShoyoCalcHantei

        '支給項目.賞与計算区分の設定
        UpdateKoumokuKeisanKbn(calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu, _
                               tekiyoDate, _
                               hanteiData, _
                               calcData.ShainShoyoShikyuData.M_NkyShainShoyoShikyu)

        '支給項目.項目設定区分（社員賞与支給より）
        UpdateKomokuSetteiShainShoyoShikyu(calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu, _
                                           tekiyoDate, _
                                           hanteiData, _
                                           calcData.ShainShoyoShikyuData.M_NkyShainShoyoShikyu)

        '支給項目.項目設定区分（現物項目設定より）
        UpdateKomokuSetteiGensanKomoku(calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu, _
                                       tekiyoDate, _
                                       hanteiData, _
                                       calcData.ShoyoShikyuData.M_NkyShoyoShikyu)

        '支給項目.課税対象区分・支給項目.非課税対象（現物項目設定より）
        UpdateKazeiTaishoAndHikazeiTaisho(calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu, _
                                          tekiyoDate, _
                                          hanteiData, _
                                          calcData.ShoyoShikyuData.M_NkyShoyoShikyu)

        '賞与計算.課税対象額
        UpdateKazeiTaisho(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                          hanteiData, _
                          calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu)

        '賞与計算.非課税対象額
        UpdateHikazeiTaisho(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                           hanteiData, _
                           calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu)

        '賞与計算.賃金集計対象額
        UpdateChinginShukeiTaisho(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                                  hanteiData, _
                                  calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu)

        '賞与計算.報酬集計対象額
        UpdateHoushuShukeiTaisho(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                                 hanteiData, _
                                 calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu)

        '賞与計算.支給額
        UpdateTotalShikyu(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                          hanteiData, _
                          calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu)

        '賞与計算.年計課税額
        UpdateNenTotalKazei(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                            hanteiData, _
                            calcData.KyuyoMeisaiData.T_NkyKyuyoMeisai, _
                            calcData.ShoyoMeisaiData.T_NkyShoyoMeisai)

        '賞与計算.扶養数-前処理
        ResetFuyosu(calcData.ShoyoCalcData.T_NkyShoyoCalc, hanteiData)

        '賞与計算.扶養数
        UpdateFuyosu(usercontext, _
                     calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                     tekiyoDate, _
                     hanteiData, _
                     calcData.ShainInfoData.M_NkyShainInfo, _
                     calcData.ShainHaigushaData.M_NkyShainHaigusha, _
                     calcData.ShainFuyoshaData.M_NkyShainFuyosha)

        '控除項目.項目計算区分
        UpdateKojoKoumokuKeisanKbn(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, _
                                   tekiyoDate, _
                                   hanteiData, _
                                   calcData.ShainShoyoKojoData.M_NkyShainShoyoKojo)

        '控除項目.項目設定区分
        UpdateKomokuSetteiShainShoyoKojo(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, _
                                         tekiyoDate, _
                                         hanteiData, _
                                         calcData.ShainShoyoKojoData.M_NkyShainShoyoKojo)

        'ローカル変数宣言
        Dim shahoCalcData As CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcDataTable = Nothing

        '社保用履歴判定データ
        shahoCalcData = CreateShakaihokenCalcData(tekiyoDate, hanteiData, calcData.ShoyoCalcData.T_NkyShoyoCalc _
                                                , calcData.ShainKanyuRirekiData.M_NkyShainKanyuRireki _
                                                , calcData.KoyouRyoritsuData.M_NkyKoyouRyoritsu _
                                                , calcData.ShainRyoritsuData.M_NkyShainRyoritsu _
                                                , calcData.ShainHokenData.M_NkyShainHoken _
                                                , calcData.RyoritsuData.M_NkyRyoritsu _
                                                , calcData.ShoyoKojoData.M_NkyShoyoKojo _
                                                , calcData.HokenData.M_NkyHoken _
                                                , calcData.ShoyoMeisaiData.T_NkyShoyoMeisai _
                                                , calcData.ShoyoMeisaiZennenData.T_NkyShoyoMeisai _
                                                , calcData.ShainInfoData.M_NkyShainInfo).C_NkyShoyoShahoCalc

        '賞与計算.賞与計算順序5までLoop
        For kojoUpdateFlg As Integer = 1 To 5
            '賞与計算.項目設定区分
            UpdateKomokuSetteiShoyoShahoCalc(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, _
                                             tekiyoDate, _
                                             hanteiData, _
                                             calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                                             shahoCalcData, _
                                             calcData.BasicInfoData.M_NkyBasicInfo, _
                                             kojoUpdateFlg, _
                                             calcData.RyoritsuData.M_NkyRyoritsu)
        Next

        '***** 保険系 *****
        '健康保険の算出用補正項目の取得・更新
        UpdateKenkouhokenHosei(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, hanteiData, calcData.ShoyoCalcData.T_NkyShoyoCalc, shahoCalcData, calcData.RyoritsuData.M_NkyRyoritsu)

        '***** 所得税系 *****
        '法定控除計-前処理
        UpdateHoteiKojoKei(calcData.ShoyoCalcData.T_NkyShoyoCalc, hanteiData, calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo)

        '税-前処理
        ClearShotokuZei(calcData.ShoyoCalcData.T_NkyShoyoCalc, hanteiData)

        '所得税計算用データの作成
        Dim shotokuZeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable = CreateShotokuzeiCalcData(tekiyoDate _
                                                                                                             , hanteiData _
                                                                                                             , calcData.ShoyoCalcData.T_NkyShoyoCalc _
                                                                                                             , tokureiShikyuTsukisu _
                                                                                                             , calcData.ShainInfoData.M_NkyShainInfo _
                                                                                                             , calcData.ShoyoKojoData.M_NkyShoyoKojo _
                                                                                                             , calcData.BasicInfoData.M_NkyBasicInfo _
                                                                                                             , calcData.KyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo _
                                                                                                             , calcData.KyuyoMeisaiKojoZennenData.T_NkyKyuyoMeisaiKojo _
                                                                                                             , calcData.KyuyoMeisaiData.T_NkyKyuyoMeisai _
                                                                                                             , calcData.KyuyoMeisaiZennenData.T_NkyKyuyoMeisai).C_NkyShoyoZeiCalc

        '税-甲欄
        UpdateShotokuZeiKo(shotokuZeiCalcData, tekiyoDate, hanteiData, calcData.ShoyoCalcData.T_NkyShoyoCalc, calcData.ShoyoGensenKouranData.M_NkyShoyoGensenKouran)

        '税-乙欄
        UpdateShotokuZeiOtsu(shotokuZeiCalcData, tekiyoDate, hanteiData, calcData.ShoyoCalcData.T_NkyShoyoCalc, calcData.ShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuran)

        '賞与計算.税
        UpdateShotokuZei(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, hanteiData, shotokuZeiCalcData)

        '賞与計算.率
        UpdateShotokuZeiRitsu(calcData.ShoyoCalcData.T_NkyShoyoCalc, hanteiData, shotokuZeiCalcData)

        '所得税のトクレイ計算に渡すための計算データの作成
        Dim densankiTokureiCalcData As CNkyShoyoDensankiTokureiCalcData.C_NkyShoyoDensankiTokureiCalcDataTable = CreateDensankiTokureiCalcData(hanteiData, calcData.ShoyoCalcData.T_NkyShoyoCalc, shotokuZeiCalcData).C_NkyShoyoDensankiTokureiCalc

        '賞与計算.特例計算１
        UpdateTokureiKeisan1(densankiTokureiCalcData, tekiyoDate, hanteiData, shotokuZeiCalcData, calcData.KyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1)

        '賞与計算.特例計算２
        UpdateTokureiKeisan2(densankiTokureiCalcData, tekiyoDate, hanteiData, shotokuZeiCalcData, calcData.KyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2, calcData.KyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKiso, calcData.ShainHaigushaData.M_NkyShainHaigusha)

        '賞与計算.特例計算３
        UpdateTokureiKeisan3(densankiTokureiCalcData, tekiyoDate, hanteiData, calcData.KyuyoGensenTokurei3Data.M_NkyKyuyoGensenTokurei3)

        '賞与計算.所得税計算項目が「４．なし」の場合0
        UpdateShotokuZeiKeisanNashi(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, hanteiData, shotokuZeiCalcData, calcData.ShainShoyoKojoData.M_NkyShainShoyoKojo)

        'トクレイ計算を最後に行い課税所得が0より下回ると０にする場合があるため、そのあと税額を更新する
        '賞与計算.税-甲欄
        UpdateShotokuZeiKo(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, _
                           calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                           hanteiData, _
                           shotokuZeiCalcData, _
                           densankiTokureiCalcData)

        '賞与計算.税-乙欄
        UpdateShotokuZeiOtsu(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, _
                             tekiyoDate, _
                             calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                             hanteiData, _
                             shotokuZeiCalcData, _
                             calcData.KyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuran, _
                             calcData.KyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsu, _
                             calcData.KyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojo)

        '所得金額控除額の先に所得金額を設定する必要があるため
        '賞与計算.所得金額等の算出区分
        UpdateShotokuSanshutsuKbn(calcData.ShoyoCalcData.T_NkyShoyoCalc, hanteiData, shotokuZeiCalcData, densankiTokureiCalcData)


        '***** 月次減税系 *****
        If calcData.BasicInfoData.M_NkyBasicInfo(0).TeigakuGenzeiKbn = True Then
            '賞与計算.月次減税額
            UpdateGetsujiGenzei(hanteiData _
                              , calcData.ShainInfoData.M_NkyShainInfo _
                              , calcData.ShoyoCalcData.T_NkyShoyoCalc _
                              , calcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi _
                              , calcData.ShainShoyoShikyubiDataMultiRow.M_NkyShainShoyoShikyubi _
                              , calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo)
        End If


        '***** 更新系 *****
        '賞与計算.控除額合計
        UpdateKojoGokei(calcData.ShoyoCalcData.T_NkyShoyoCalc, hanteiData, calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo)

        '賞与計算.控除額総計
        UpdateKojoSoKei(calcData.ShoyoCalcData.T_NkyShoyoCalc, hanteiData)

        '賞与計算.差引支給額
        UpdateSashihiki(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                        hanteiData, _
                        calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu, _
                        calcData.ShoyoCalcSonotaData.T_NkyShoyoCalcSonota)

        '賞与計算.年計
        UpdateNenTotal(calcData.ShoyoCalcData.T_NkyShoyoCalc, _
                       hanteiData, _
                       calcData.ShoyoMeisaiData.T_NkyShoyoMeisai, _
                       calcData.ShoyoMeisaiZennenData.T_NkyShoyoMeisai, _
                       calcData.ShainInfoData.M_NkyShainInfo)

        '項目ゼロ補正
        UpdateZeroHosei(calcData.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu, hanteiData)
        ' The same zero correction that was applied to the payment table runs here on the
        ' deduction table, keyed by the same hanteiData.
        UpdateZeroHosei(calcData.ShoyoCalcKojoData.T_NkyShoyoCalcKojo, hanteiData)
        ' UpdateSashihiki has already run and received this other-item table, so it saw the values
        ' before this zero correction.
        UpdateZeroHosei(calcData.ShoyoCalcSonotaData.T_NkyShoyoCalcSonota, hanteiData)

        '賞与計算.入力済フラグ
        UpdateInputFlg(calcData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi, _
                       tekiyoDate, _
                       hanteiData, _
                       calcData.ShoyoCalcData.T_NkyShoyoCalc)
    End Sub

    ''' <summary>
    ''' トクレイ計算用の支給月数取得
    ''' </summary>
    ''' <param name="basicInfoData"></param>
    ''' <param name="shikyubiData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTokureiShikyuTsukisu( _
                ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable _
            , ByVal shikyubiData As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiDataTable _
        ) As Integer
        ' basicInfoData must hold at least one row; only the first row's KyuyoShiharaibi is read.
        Dim shiharaibi As Integer = basicInfoData(0).KyuyoShiharaibi
        ' This stays 0 when no row matches or its Shikyubi is DBNull, and IsFebruaryShiharaibi
        ' then receives 0 as the month.
        Dim rowMonth As Integer = 0
        ' This picks the first row whose YearMonth equals 200012, as written. The cast through
        ' DataTable allows AsEnumerable, and FirstOrDefault gives Nothing when no row matches,
        ' which the check below handles.
        Dim row As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = CType(CType(shikyubiData, DataTable).AsEnumerable.Where(Function(item) DirectCast(item, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).YearMonth = 200012).FirstOrDefault, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow)
        If row IsNot Nothing Then
            ' Shikyubi is read through the untyped indexer and compared to DBNull. This avoids the
            ' exception the typed dataset accessor raises on a null column.
            If row("Shikyubi") IsNot DBNull.Value Then
                ' Only the month of the pay date is kept; the year and day are dropped.
                rowMonth = CDate(row("Shikyubi")).Month
            End If
        End If
        ' The result is 1 when IsFebruaryShiharaibi accepts the month and pay day, otherwise 0.
        ' CalcShoyo passes this value to CreateShotokuzeiCalcData as tokureiShikyuTsukisu.
        Return If(Me.IsFebruaryShiharaibi(rowMonth, shiharaibi), 1, 0)
    End Function

    ''' <summary>
    ''' 項目計算区分判定データの作成
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="shoyoCalcData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateKakotsukiHanteiData(ByVal tekiyoDate As String _
                                             , ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable) As CNkyShoyoCalcHanteiData
        ' A new judgment dataset is made on every call, so its rows never carry over between
        ' calculations.
        Dim dest As New CNkyShoyoCalcHanteiData
        ' Rows are sorted by IdoYMD, then SyainID, then KanriID. For example, two rows with the
        ' same IdoYMD and SyainIDs S2 and S1 produce S1's row first. tekiyoDate is parsed for each
        ' row from characters 0–3, 4–5 and 6–7, so a string shorter than eight characters throws.
        shoyoCalcData.OrderBy(Function(item) item.IdoYMD) _
                     .ThenBy(Function(item) item.SyainID) _
                     .ThenBy(Function(item) item.KanriID) _
                     .Select(Function(item) New Object() _
                                       {New DateTime(CInt(tekiyoDate.Substring(0, 4)), CInt(tekiyoDate.Substring(4, 2)), CInt(tekiyoDate.Substring(6, 2))) _
                                        , item.IdoYMD _
                                        , item.SyainID _
                                        , item.KanriID _
                                        }).ToList _
                                          .ForEach( _
                                              Sub(item)
                                                  ' The row is created from the judgment table's own
                                                  ' schema before its fields are set.
                                                  Dim row As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow = dest.C_NkyShoyoCalcHantei.NewC_NkyShoyoCalcHanteiRow
                                                  ' Every row gets the same parsed applicable date.
                                                  ' The values travel in an Object array, so these
                                                  ' assignments rely on implicit conversion back to
                                                  ' the typed columns.
                                                  row.TekiyoDate = item(0)
                                                  row.IdoDate = item(1)
                                                  row.SyainID = item(2)
                                                  row.KanriID = item(3)
                                                  ' One judgment row is added per calc row, so an
                                                  ' empty calc table gives an empty judgment table.
                                                  ' Rows with repeated keys are not merged here.
                                                  dest.C_NkyShoyoCalcHantei.AddC_NkyShoyoCalcHanteiRow(row)
                                              End Sub)
        ' The whole dataset is returned, but CalcShoyo keeps only its C_NkyShoyoCalcHantei table.
        Return dest
    End Function
End Class
