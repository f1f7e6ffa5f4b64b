' Calculates payment, taxable and deduction results for payroll detail rows and writes them back
' into the DataTable rows it is given, as part of the NkyKyuyoCalcLogic class. Each method first
' joins the detail rows to calculation or past-month rows on SHAIN_NO and KYUYO_KEISAN_KBN, and
' then joins the result to master rows keyed by employee and item. It then runs a per-match lambda
' over the materialised result. The payment and taxable paths chain many helper calls and assign
' columns on the detail row in place. The two deduction paths hand each match to
' generateKekkaDataWithKakotsukiData, so every result comes from side effects on the passed tables
' rather than from return values.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoCalcPMData

Partial Public Class NkyKyuyoCalcLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "計算メソッド"
    ''' <summary>
    ''' 支給額計算処理
    ''' </summary>
    Private Sub UpdateShikyuKeisanKekka(ByVal koyouKbnID As Int32 _
                                      , ByVal koumokuKbn As String _
                                      , ByVal koumokuID As Int32 _
                                      , ByVal tekiyoDate As String _
                                      , ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable _
                                      , ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable _
                                      , ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable _
                                      , ByVal shikyuHasuShori As String)

        ' Inner Join drops detail rows with no calculation row, and the Group Join followed by
        ' From keisanGroup drops those with no master row, so unmatched rows keep their old
        ' values. If several master rows pass the filter, for example overlapping validity ranges,
        ' the lambda runs once per master row for the same detail row and the last one's values
        ' remain. TEKIYO_START and TEKIYO_END are compared as strings, so the range check follows
        ' date order only when both sides share one fixed-width format; a null bound leaves that
        ' side open. ToList gathers every match before any row is written.
        Call (From shikyuRow In calcShikyuData _
              Join calcRow In calcData.AsEnumerable() _
                  On shikyuRow.Field(Of String)("SHAIN_NO") Equals calcRow.SHAIN_NO _
                  And shikyuRow.Field(Of Int32)("KYUYO_KEISAN_KBN") Equals calcRow.KYUYO_KEISAN_KBN _
              Group Join shikyu In shikyuData.AsEnumerable().Where(Function(row) row.Field(Of String)("KOUMOKU_KBN") = koumokuKbn) _
                  On calcRow.SHAIN_NO Equals shikyu.Field(Of String)("SHAIN_NO") _
                  And calcRow.KOUMOKU_ID Equals shikyu.Field(Of Int32)("KOUMOKU_ID") _
                  Into keisanGroup = Group _
              From kyuyoKeisan In keisanGroup _
              Where kyuyoKeisan.Field(Of Int32)("KYUYO_KEISAN_KBN") = calcRow.KYUYO_KEISAN_KBN _
                  AndAlso kyuyoKeisan.Field(Of Int32)("KOYOUKEITAI_ID") = koyouKbnID _
                  AndAlso (kyuyoKeisan.IsNull("TEKIYO_START") OrElse kyuyoKeisan.Field(Of String)("TEKIYO_START") <= tekiyoDate) _
                  AndAlso (kyuyoKeisan.IsNull("TEKIYO_END") OrElse kyuyoKeisan.Field(Of String)("TEKIYO_END") >= tekiyoDate) _
             ).ToList().ForEach(Sub(item)
                                    ' The anonymous item holds the rows as untyped DataRow values,
                                    ' so they are cast back to the typed row to reach its
                                    ' properties; a row of any other type makes DirectCast throw
                                    ' InvalidCastException.
                                    Dim shikyuRow As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow = DirectCast(item.shikyuRow, NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow)
                                    Dim calcRow As CNkyKyuyoCalcData.C_NkyKyuyoCalcRow = item.calcRow
                                    ' The master row decides the formula (KEISAN_SHIKI_ID), the
                                    ' numerator and denominator sources and the rate used below.
                                    Dim kyuyoKeisan As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = DirectCast(item.kyuyoKeisan, NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow)

                                    ' tsuki comes from the first numerator setting; it is passed
                                    ' to both GetShikyuChokufu calls and also feeds the next line.
                                    Dim tsuki As Int32 = CalcBunshiSuji(koumokuKbn, koumokuID, kyuyoKeisan.KEISAN_SHIKI_ID, kyuyoKeisan.BUNSHI1)
                                    ' tuki is derived from the second numerator's value together
                                    ' with tsuki and the formula ID. It is used only as the
                                    ' multiplier for KEI.
                                    Dim tuki As Int32 = Me.GetNenmatsuChoseiMaxTsuki(CalcBunshiSuji(koumokuKbn, koumokuID, kyuyoKeisan.KEISAN_SHIKI_ID, kyuyoKeisan.BUNSHI2), tsuki, kyuyoKeisan.KEISAN_SHIKI_ID)
                                    ' Computed once and shared by every GetShikyu* call below, so
                                    ' all of them agree on whether the stored detail-row value or
                                    ' the calculated value is taken.
                                    Dim isDIRECTLY_INPUT_FLG As Boolean = Me.DirectlyInputJudg(shikyuRow, kyuyoKeisan)
                                    ' Example: a KEI of 5000 with tuki 3 gives 15000, which is
                                    ' stored in shikyuRow.KEI and also fed to GetKingaku.
                                    Dim kei As Int32 = calcRow.KEI * tuki
                                    ' Gets the per-row direct amount from the calculated CHOKUFU
                                    ' and the row's current CHOKUFU, using the direct-input flag,
                                    ' tsuki and the rounding mode shikyuHasuShori.
                                    Dim chokufu As Int32 = Me.GetShikyuChokufu(kyuyoKeisan _
                                                                              , calcRow.CHOKUFU _
                                                                              , isDIRECTLY_INPUT_FLG _
                                                                              , shikyuRow.CHOKUFU _
                                                                              , kyuyoKeisan.BUNSHI1 _
                                                                              , calcRow _
                                                                              , tsuki _
                                                                              , shikyuHasuShori)
                                    ' Same helper and arguments as the previous call but on the
                                    ' total columns. This value is only an input to GetKingaku;
                                    ' CHOKUFU_TOTAL is later overwritten with GetKingaku's result.
                                    Dim chokufuTotal As Int32 = Me.GetShikyuChokufu(kyuyoKeisan _
                                                                              , calcRow.CHOKUFU_TOTAL _
                                                                              , isDIRECTLY_INPUT_FLG _
                                                                              , shikyuRow.CHOKUFU_TOTAL _
                                                                              , kyuyoKeisan.BUNSHI1 _
                                                                              , calcRow _
                                                                              , tsuki _
                                                                              , shikyuHasuShori)
                                    ' The next four calls apply GetShikyuAnbun in the same way to
                                    ' ANBUN_TSUKI, MAN_TORIKOMI, FIX_ANBUN and FUTO_RIYO. Each
                                    ' pairs the calculated column with the detail row's own column
                                    ' under the same flag and rounding mode.
                                    Dim calcAnbun As Decimal = Me.GetShikyuAnbun(kyuyoKeisan _
                                                                              , calcRow.ANBUN_TSUKI _
                                                                              , isDIRECTLY_INPUT_FLG _
                                                                              , shikyuRow.ANBUN_TSUKI _
                                                                              , kyuyoKeisan.BUNSHI1 _
                                                                              , shikyuHasuShori)
                                    Dim calcManTorikomi As Decimal = Me.GetShikyuAnbun(kyuyoKeisan _
                                                                              , calcRow.MAN_TORIKOMI _
                                                                              , isDIRECTLY_INPUT_FLG _
                                                                              , shikyuRow.MAN_TORIKOMI _
                                                                              , kyuyoKeisan.BUNSHI1 _
                                                                              , shikyuHasuShori)
                                    Dim calcFixAnbun As Decimal = Me.GetShikyuAnbun(kyuyoKeisan _
                                                                              , calcRow.FIX_ANBUN _
                                                                              , isDIRECTLY_INPUT_FLG _
                                                                              , shikyuRow.FIX_ANBUN _
                                                                              , kyuyoKeisan.BUNSHI1 _
                                                                              , shikyuHasuShori)
                                    Dim calcFutoRiyo As Decimal = Me.GetShikyuAnbun(kyuyoKeisan _
                                                                              , calcRow.FUTO_RIYO _
                                                                              , isDIRECTLY_INPUT_FLG _
                                                                              , shikyuRow.FUTO_RIYO _
                                                                              , kyuyoKeisan.BUNSHI1 _
                                                                              , shikyuHasuShori)
                                    ' Reads shikyuRow.TAKOBUN_BUNSHI before it is reassigned
                                    ' further down, so this month count uses the value the row
                                    ' held when the loop reached it.
                                    Dim calcTsuki As Int32 = Me.GetRoukaiTsuki(calcRow.GOUKEI _
                                                                   , calcRow.KEI _
                                                                   , calcRow.CHOKUFU _
                                                                   , shikyuRow.TAKOBUN_BUNSHI _
                                                                   )
                                    ' The six CalculateBunshikoumoku calls resolve each master
                                    ' setting (BUNSHI1 to BUNSHI3, KARIKAI_KEISAN_BUNSHI,
                                    ' KURIAGE_BUNSHI, BUNBO) to a number. They run while shikyuRow
                                    ' still holds its earlier values, because none of its columns
                                    ' are written until after GetKingaku.
                                    Dim bunshi1 As Int32 = Me.CalculateBunshikoumoku(kyuyoKeisan.BUNSHI1 _
                                                                                   , koumokuKbn, koumokuID _
                                                                                   , calcRow, shikyuRow, shikyuData, kyuyoKeisan.KEISAN_SHIKI_ID, shikyuHasuShori)
                                    Dim bunshi2 As Int32 = Me.CalculateBunshikoumoku(kyuyoKeisan.BUNSHI2 _
                                                                                   , koumokuKbn, koumokuID _
                                                                                   , calcRow, shikyuRow, shikyuData, kyuyoKeisan.KEISAN_SHIKI_ID, shikyuHasuShori)
                                    Dim bunsi3 As Int32 = Me.CalculateBunshikoumoku(kyuyoKeisan.BUNSHI3 _
                                                                                   , koumokuKbn, koumokuID _
                                                                                   , calcRow, shikyuRow, shikyuData, kyuyoKeisan.KEISAN_SHIKI_ID, shikyuHasuShori)
                                    Dim karikaiKeisanBunsi As Int32 = Me.CalculateBunshikoumoku(kyuyoKeisan.KARIKAI_KEISAN_BUNSHI _
                                                                                   , koumokuKbn, koumokuID _
                                                                                   , calcRow, shikyuRow, shikyuData, kyuyoKeisan.KEISAN_SHIKI_ID, shikyuHasuShori)
                                    Dim kuriageBunsi As Int32 = Me.CalculateBunshikoumoku(kyuyoKeisan.KURIAGE_BUNSHI _
                                                                                   , koumokuKbn, koumokuID _
                                                                                   , calcRow, shikyuRow, shikyuData, kyuyoKeisan.KEISAN_SHIKI_ID, shikyuHasuShori)
                                    ' bunho is the denominator value; it multiplies calcTsuki
                                    ' below and is stored in BUNBO.
                                    Dim bunho As Int32 = Me.CalculateBunshikoumoku(kyuyoKeisan.BUNBO _
                                                                                   , koumokuKbn, koumokuID _
                                                                                   , calcRow, shikyuRow, shikyuData, kyuyoKeisan.KEISAN_SHIKI_ID, shikyuHasuShori)
                                    ' The month count is widened to Double so the products below
                                    ' keep fractions. No rounding is applied before they are
                                    ' stored in BUNSHOU1 and BUNSHOU2.
                                    Dim bunkag As Double = calcTsuki
                                    Dim bunsg As Double = bunkag * bunho
                                    ' Example: calcTsuki 2 and bunho 300 give bunsg 600; a
                                    ' KEISAN_RITSU of 0.5 then gives bunsgk 300.
                                    Dim bunsgk As Double = bunsg * kyuyoKeisan.KEISAN_RITSU
                                    ' ROUKAI_FLG is derived from the rated amount together with
                                    ' the master's KUMIAI_KAKE_FLG.
                                    Dim roukai As Int32 = Me.GetRoukai(bunsgk, kyuyoKeisan.KUMIAI_KAKE_FLG)
                                    ' The provisional amount starts from the rated amount bunsgk
                                    ' and folds in the three numerators and the
                                    ' KARIKAI_KEISAN_BUNSHI value.
                                    Dim karikeisan As Double = Me.CalcKariKeisan(bunsgk, bunshi1, bunshi2, bunsi3, karikaiKeisanBunsi)
                                    ' kuriage depends on karikeisan, so this call must stay after
                                    ' the previous one.
                                    Dim kuriage As Double = Me.CalcKuriage(karikeisan, kuriageBunsi)
                                    ' The table method receives the table itself, the current row
                                    ' and the master table. The adjustment it returns goes both
                                    ' into GetKingaku and into GET_KAGEN.
                                    Dim calcKagen As Double = calcShikyuData.GetCALC_KAGEN(calcShikyuData, shikyuRow, shikyuData)

                                    ' Final amount for the row, computed from every intermediate
                                    ' value above plus the three tables and the direct-input flag,
                                    ' and rounded according to shikyuHasuShori. The result, not
                                    ' chokufuTotal, is what is stored in CHOKUFU_TOTAL.
                                    Dim shikyuKingaku As Int32 = Me.GetKingaku(kyuyoKeisan _
                                                                              , chokufu _
                                                                              , kei _
                                                                              , chokufuTotal _
                                                                              , calcAnbun _
                                                                              , calcManTorikomi _
                                                                              , calcFixAnbun _
                                                                              , calcFutoRiyo _
                                                                              , calcKagen _
                                                                              , shikyuHasuShori _
                                                                              , bunshi1 _
                                                                              , bunshi2 _
                                                                              , bunsi3 _
                                                                              , karikaiKeisanBunsi _
                                                                              , kuriageBunsi _
                                                                              , bunho _
                                                                              , kuriage _
                                                                              , kuriage _
                                                                              , calcShikyuData _
                                                                              , calcRow _
                                                                              , shikyuRow _
                                                                              , shikyuData _
                                                                              , isDIRECTLY_INPUT_FLG)

                                    ' From here on only assignments remain, so every helper above
                                    ' has seen the row as it was before this pass.
                                    shikyuRow.KEI = kei
                                    shikyuRow.CHOKUFU_TOTAL = shikyuKingaku
                                    shikyuRow.BUNSI1 = bunshi1
                                    shikyuRow.BUNSI2 = bunshi2
                                    shikyuRow.BUNSI3 = bunsi3
                                    shikyuRow.TAKOBUN_BUNSHI = karikaiKeisanBunsi
                                    shikyuRow.KURIAGE_BUNSHI = kuriageBunsi
                                    shikyuRow.BUNBO = bunho
                                    ' BUNSHOU1 and BUNSHOU2 receive the unrounded Double products,
                                    ' and KARIKAI_KEISAN and KURIAGE receive Double results as
                                    ' well.
                                    shikyuRow.BUNSHOU1 = bunsg
                                    shikyuRow.BUNSHOU2 = bunsgk
                                    shikyuRow.KARIKAI_KEISAN = karikeisan
                                    shikyuRow.KURIAGE = kuriage
                                    shikyuRow.GET_KAGEN = calcKagen
                                    shikyuRow.ROUKAI_FLG = roukai
                                    ' Evaluated last, so any shikyuRow column it reads already
                                    ' holds this pass's values.
                                    shikyuRow.KEISAN_KBN = calcRow.GetSaiCalcDataKeisanKbn(shikyuRow)
                                End Sub)

    End Sub

    ''' <summary>
    ''' 課税計算処理
    ''' </summary>
    Private Sub UpdateKazeiKeisan(ByVal koyouKbnID As Int32 _
                                , ByVal koumokuKbn As String _
                                , ByVal koumokuID As Int32 _
                                , ByVal tekiyoDate As String _
                                , ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable _
                                , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                , ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable)

        ' The structure matches the payment query, but the driving rows are past-month rows whose
        ' TAISHOU_TUKI_SHOYORYO is null; rows with a value there never reach the lambda. Master
        ' rows are filtered by item class, employment type, calculation class and validity range
        ' in the same way.
        Call (From shikyuRow In calcShikyuData _
              Join kakotsuki In kakotsukiData.AsEnumerable().Where(Function(row) row.IsTAISHOU_TUKI_SHOYORYONull) _
                  On shikyuRow.Field(Of String)("SHAIN_NO") Equals kakotsuki.SHAIN_NO _
                  And shikyuRow.Field(Of Int32)("KYUYO_KEISAN_KBN") Equals kakotsuki.KYUYO_KEISAN_KBN _
              Group Join shikyu In shikyuData.AsEnumerable().Where(Function(row) row.Field(Of String)("KOUMOKU_KBN") = koumokuKbn) _
                  On kakotsuki.SHAIN_NO Equals shikyu.Field(Of String)("SHAIN_NO") _
                  And kakotsuki.KOUMOKU_ID Equals shikyu.Field(Of Int32)("KOUMOKU_ID") _
                  Into keisanGroup = Group _
              From kyuyoKeisan In keisanGroup _
              Where kyuyoKeisan.Field(Of Int32)("KYUYO_KEISAN_KBN") = kakotsuki.KYUYO_KEISAN_KBN _
                  AndAlso kyuyoKeisan.Field(Of Int32)("KOYOUKEITAI_ID") = koyouKbnID _
                  AndAlso (kyuyoKeisan.IsNull("TEKIYO_START") OrElse kyuyoKeisan.Field(Of String)("TEKIYO_START") <= tekiyoDate) _
                  AndAlso (kyuyoKeisan.IsNull("TEKIYO_END") OrElse kyuyoKeisan.Field(Of String)("TEKIYO_END") >= tekiyoDate) _
             ).ToList().ForEach(Sub(item)
                                    ' Casts the untyped DataRow values back to typed rows so their
                                    ' typed properties can be used; the past-month row is already
                                    ' typed.
                                    Dim shikyuRow As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow = DirectCast(item.shikyuRow, NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow)
                                    Dim kakotsuki As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow = item.kakotsuki
                                    Dim kyuyoKeisan As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = DirectCast(item.kyuyoKeisan, NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow)

                                    ' The rate stays Decimal here and is passed into the
                                    ' cumulative tax total below.
                                    Dim ratio As Decimal = kyuyoKeisan.KEISAN_RITSU
                                    ' Accumulates the past-month KEI together with the detail
                                    ' table, this row, the master table and ANBUN_TSUKI.
                                    Dim keiTotal As Int32 = Me.Calc_CaleTumikami(kakotsuki.KEI, calcShikyuData, shikyuRow, shikyuData, shikyuRow.ANBUN_TSUKI)
                                    ' Fix drops the fraction toward zero: a total of 1000 with
                                    ' DENOMINATOR 3 gives 333, and -1000 gives -333. A DENOMINATOR
                                    ' of zero makes the conversion throw instead of producing a
                                    ' value.
                                    Dim keiKaze As Int32 = Fix(keiTotal / kyuyoKeisan.DENOMINATOR)
                                    ' Cumulative taxable total built from the past-month KAZEI,
                                    ' the row's SHOMEN_TSUKI and ANBUN_TSUKI, and the master's
                                    ' rate, DENOMINATOR, KURIAGE and HASU.
                                    Dim kazeiTotal As Int32 = Me.Calc_TaxCaleTumikami(kakotsuki.KAZEI, calcShikyuData, shikyuRow, shikyuData, shikyuRow.SHOMEN_TSUKI, shikyuRow.ANBUN_TSUKI, ratio, kyuyoKeisan.DENOMINATOR, kyuyoKeisan.KURIAGE, kyuyoKeisan.HASU)
                                    ' Same truncation as keiKaze, so for example 2500 over 4
                                    ' stores 625.
                                    Dim kazeiKaze As Int32 = Fix(kazeiTotal / kyuyoKeisan.DENOMINATOR)

                                    ' The undivided total goes to KAZEI_JUMYO_TSUKI, while the
                                    ' divided figures go to KEISAN_BUNBO and KYUYO_HYOJI_GAKU. The
                                    ' raw past-month KAZEI goes to KAZEI_KEI_TOTAL.
                                    shikyuRow.KAZEI_JUMYO_TSUKI = kazeiTotal
                                    shikyuRow.KEISAN_BUNBO = keiKaze
                                    shikyuRow.KYUYO_HYOJI_GAKU = kazeiKaze
                                    shikyuRow.DENOMINATOR = kyuyoKeisan.DENOMINATOR
                                    shikyuRow.KAZEI_KEI_TOTAL = kakotsuki.KAZEI
                                    ' Reset first so that a row whose master has TEKIYO_TSUKI1
                                    ' other than 1 does not keep a month count from an earlier
                                    ' pass.
                                    shikyuRow.TAKOBUN_TSUKI = 0
                                    If kyuyoKeisan.TEKIYO_TSUKI1 = 1 Then
                                        ' Only a TEKIYO_TSUKI1 of exactly 1 asks the master table
                                        ' for the month count; every other value leaves 0.
                                        shikyuRow.TAKOBUN_TSUKI = shikyuData.GetTAKOBUN_TSUKI(kyuyoKeisan, calcShikyuData, shikyuRow)
                                    End If
                                    ' 課税基礎額TOTAL計算処理を呼び出す
                                    CalculateKazeiKisokatsuTotal(shikyuRow, kyuyoKeisan, shikyuData, kyuyoKeisan, 1)
                                    ' 端数処理後の列が存在する場合、処理を行う
                                    ' 計算結果テーブルを更新
                                    If Not calcShikyuData.Columns(KAZEI_KISOKATSU_HASU_SHORIGO_COLUMN_NAME) Is Nothing _
                                        AndAlso Not CType(shikyuRow.Item(KAZEI_KISOKATSU_HASU_SHORIGO_COLUMN_NAME), Int32) = EMPTY_DECIMAL_VALUE Then
                                        ' Columns(name) returns Nothing when the column is absent,
                                        ' and AndAlso then stops before Item is read. A value
                                        ' equal to EMPTY_DECIMAL_VALUE counts as not set and
                                        ' leaves KAZEI_KISOKATSU as CalculateKazeiKisokatsuTotal
                                        ' left it; when the column exists, its cell must hold a
                                        ' value convertible to Int32.
                                        shikyuRow.KAZEI_KISOKATSU = CType(shikyuRow.Item(KAZEI_KISOKATSU_HASU_SHORIGO_COLUMN_NAME), Int32)
                                    End If
                                    ' 端数処理後の列が存在する場合、処理を行う
                                    ' 計算結果テーブルを更新
                                    If Not calcShikyuData.Columns(KAZEI_KISOKATSU_TOTAL_HASU_SHORIGO_COLUMN_NAME) Is Nothing _
                                        AndAlso Not CType(shikyuRow.Item(KAZEI_KISOKATSU_TOTAL_HASU_SHORIGO_COLUMN_NAME), Int32) = EMPTY_DECIMAL_VALUE Then
                                        ' Same rule for the total column; this override runs after
                                        ' CalculateKazeiKisokatsuTotal, so the post-rounding value
                                        ' wins whenever it is set.
                                        shikyuRow.KAZEI_KISOKATSU_TOTAL = CType(shikyuRow.Item(KAZEI_KISOKATSU_TOTAL_HASU_SHORIGO_COLUMN_NAME), Int32)
                                    End If
                                End Sub)

    End Sub

    ''' <summary>
    ''' 控除項目計算区分
    ''' </summary>
    Private Sub UpdateKojoKoumokuKeisanKbn(ByVal tekiyoDate As String _
                                , ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
                                , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                , ByVal shainKojoData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoDataTable _
                                , ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable _
                                , ByVal KojoData As NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable)

        ' 社員控除マスタの制度IDと日付で制度の有無を判定する
        Call (From kojoRow In calcKojoData _
              Join kakotsuki In kakotsukiData.AsEnumerable().Where(Function(row) row.IsTAISHOU_TUKI_SHOYORYONull) _
                  On kojoRow.Field(Of String)("SHAIN_NO") Equals kakotsuki.SHAIN_NO _
                  And kojoRow.Field(Of Int32)("KYUYO_KEISAN_KBN") Equals kakotsuki.KYUYO_KEISAN_KBN _
              Join shain In shainKojoData.AsEnumerable() _
                  On kakotsuki.SHAIN_NO Equals shain.Field(Of String)("SHAIN_NO") _
                  And kakotsuki.KOUMOKU_ID Equals shain.Field(Of Int32)("KOUMOKU_ID") _
              Group Join shiki In keisanShikiData.AsEnumerable() _
                  On shain.Field(Of Int32)("KEISAN_SHIKI_ID") Equals shiki.Field(Of Int32)("KEISAN_SHIKI_ID") _
                  Into keisanGroup = Group _
              From keisanShiki In keisanGroup _
              Group Join kojo In KojoData.AsEnumerable().Where(Function(row) DirectCast(row, NkyKyuyoKojoData.M_NkyKyuyoKojoRow).SeidoExists(tekiyoDate)) _
                  On shain.Field(Of String)("SHAIN_NO") Equals kojo.Field(Of String)("SHAIN_NO") _
                  And shain.Field(Of Int32)("KOUMOKU_ID") Equals kojo.Field(Of Int32)("KOUMOKU_ID") _
                  Into kojoGroup = Group _
              From kojoMaster In kojoGroup _
             ).ToList().ForEach(Sub(item)
                                    ' 計算処理-----------------------------------------
                                    generateKekkaDataWithKakotsukiData(item.kakotsuki, item.shain, item.kojoRow)
                                    '--------------------------------------------------
                                End Sub)
    End Sub

    ''' <summary>
    ''' 控除項目計算処理
    ''' </summary>
    Private Sub UpdateKojoByShainKyuyoKojo(ByVal tekiyoDate As String _
                                , ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
                                , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                , ByVal shainKojoData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoDataTable)

        ' Inner joins only: a deduction row needs a past-month row with null TAISHOU_TUKI_SHOYORYO
        ' and an employee deduction row for the same item. UpdateKojoKoumokuKeisanKbn also
        ' requires a matching formula and a deduction master valid on tekiyoDate; here those are
        ' not checked. Each employee deduction row matched in this way is passed to
        ' generateKekkaDataWithKakotsukiData, once per match.
        Call (From kojoRow In calcKojoData _
              Join kakotsuki In kakotsukiData.AsEnumerable().Where(Function(row) row.IsTAISHOU_TUKI_SHOYORYONull) _
                  On kojoRow.Field(Of String)("SHAIN_NO") Equals kakotsuki.SHAIN_NO _
                  And kojoRow.Field(Of Int32)("KYUYO_KEISAN_KBN") Equals kakotsuki.KYUYO_KEISAN_KBN _
              Join shainKoujo In shainKojoData.AsEnumerable() _
                  On kakotsuki.SHAIN_NO Equals shainKoujo.Field(Of String)("SHAIN_NO") _
                  And kakotsuki.KOUMOKU_ID Equals shainKoujo.Field(Of Int32)("KOUMOKU_ID") _
             ).ToList().ForEach(Sub(item)
                                    ' 計算結果テーブル更新処理を実行
                                    generateKekkaDataWithKakotsukiData(item.kakotsuki, item.shainKoujo, item.kojoRow)
                                End Sub)

    End Sub
#End Region

End Class
