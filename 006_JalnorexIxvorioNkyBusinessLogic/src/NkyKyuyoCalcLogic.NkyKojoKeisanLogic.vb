' Three private members of the partial NkyKyuyoCalcLogic class work over typed ADO.NET tables from
' a pay calculation. UpdateKojoKeisanShikiUchiwake gathers the per-month unit-price, payment,
' deduction and attendance results into one six-column DataTable, tagging each row with a Kai
' number. It then writes the matching value into each calcUchiwakeData row of the given formula
' ID, or 0 where nothing matches. GetKojoKeisanShikiItem joins deduction master rows to the
' formula master rows that the calculation rows use, and returns a sorted list of name items.
' CreateKojoKeisan joins deduction result rows to month-judgement rows, the formula master and the
' employee deduction master, and copies one new row per match into a fresh CNkyKyuyoCalcData.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyKyuyoCalcLogic.CalcUtil
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyKyuyoCalcLogic.Constants
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyKyuyoCalcLogic.CalcParameter
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyKyuyoCalcLogic.KyuyoCalcParams
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyKyuyoCalcLogic.KeisanShikiRecollector
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyKyuyoCalcLogic.KeisanShiki

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "A170_控除内訳処理"

    ''' <summary>
    ''' 控除内訳処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateKojoKeisanShikiUchiwake(ByVal koyouKbnID As Integer,
                                                ByVal koumokuKbn As String,
                                                ByVal koumokuID As Integer,
                                                ByVal tekiyoDate As String,
                                                ByVal calcUchiwakeData As CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeDataTable,
                                                ByVal keisanUchiwakeData As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeDataTable,
                                                ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable,
                                                ByVal calcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable,
                                                ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable,
                                                ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable,
                                                ByVal kojoHasuShori As String,
                                                ByVal keisanShikiID As Integer)
        'Key:月;内訳ID；Value:計算結果
        Dim calcTable As New DataTable
        ' calcTable gives all four sources one shape: month, Kai tag, KanriID, item kind, item ID
        ' and value. The later group join reads five of these columns with CInt and CStr, so
        ' column names and types here must agree with those casts.
        calcTable.Columns.Add("Tsuki", GetType(Int32))
        calcTable.Columns.Add("Kai", GetType(Int32))
        calcTable.Columns.Add("KanriID", GetType(Int32))
        calcTable.Columns.Add("KoumokuKbn", GetType(String))
        calcTable.Columns.Add("KoumokuID", GetType(Int32))
        calcTable.Columns.Add("KoumokuSetteichi", GetType(Decimal))

        ' Clone copies only the columns, not the rows, so each source fills its own empty table
        ' with the same schema before the tables are unioned and copied into calcTable.
        Dim table1 = calcTable.Clone
        Dim table2 = calcTable.Clone
        Dim table3 = calcTable.Clone

        Dim table4 = calcTable.Clone

        '計算結果_単価
        calcTankaData.AsEnumerable.Select( _
            Function(calcTanka As DataRow) New Object() { _
                CInt(calcTanka.Item(T_NkyKyuyoMeisaiTankaData.COL_TSUKI)), _
                5, _
                CInt(calcTanka.Item(T_NkyKyuyoMeisaiTankaData.COL_NKY_KYUYO_KANRI_ID)), _
                calcTanka.Item(T_NkyKyuyoMeisaiTankaData.COL_KOUMOKU_KBN).ToString(), _
                CInt(calcTanka.Item(T_NkyKyuyoMeisaiTankaData.COL_KOUMOKU_ID)), _
                CDec(calcTanka.Item(T_NkyKyuyoMeisaiTankaData.COL_TANKA_KINGAKU)) _
            }).ToList.ForEach(Sub(calcTanka)
                                  ' Each unit-price row becomes a row tagged Kai 5 with
                                  ' TANKA_KINGAKU as its value. The tag is what the join below
                                  ' uses to tell the sources apart: a tanka row for month 4 and
                                  ' item 3 can only update a calcUchiwake row whose Kai is 5.
                                  ' Rows.Add with an Object array fills columns in order, so the
                                  ' array order must follow the column order above.
                                  table1.Rows.Add(calcTanka)
                              End Sub)

        '計算結果_支給
        calcShikyuData.AsEnumerable.Select( _
            Function(calcShikyu As DataRow) New Object() { _
                CInt(calcShikyu.Item(T_NkyKyuyoMeisaiShikyuData.COL_TSUKI)), _
                7, _
                CInt(calcShikyu.Item(T_NkyKyuyoMeisaiShikyuData.COL_NKY_KYUYO_KANRI_ID)), _
                calcShikyu.Item(T_NkyKyuyoMeisaiShikyuData.COL_KOUMOKU_KBN).ToString(), _
                CInt(calcShikyu.Item(T_NkyKyuyoMeisaiShikyuData.COL_KOUMOKU_ID)), _
                CDec(calcShikyu.Item(T_NkyKyuyoMeisaiShikyuData.COL_SHIKYU_KINGAKU)) _
            }).ToList.ForEach(Sub(calcShikyu)
                                  ' Payment rows are tagged Kai 7 and carry SHIKYU_KINGAKU as
                                  ' their value.
                                  table2.Rows.Add(calcShikyu)
                              End Sub)

        '計算結果_控除
        calcKojoData.AsEnumerable.Select( _
            Function(calcKojo As DataRow) New Object() { _
                CInt(calcKojo.Item(T_NkyKyuyoMeisaiKojoData.COL_TSUKI)), _
                8, _
                CInt(calcKojo.Item(T_NkyKyuyoMeisaiKojoData.COL_NKY_KYUYO_KANRI_ID)), _
                calcKojo.Item(T_NkyKyuyoMeisaiKojoData.COL_KOUMOKU_KBN).ToString(), _
                CInt(calcKojo.Item(T_NkyKyuyoMeisaiKojoData.COL_KOUMOKU_ID)), _
                CDec(calcKojo.Item(T_NkyKyuyoMeisaiKojoData.COL_KOJO_KINGAKU)) _
            }).ToList.ForEach(Sub(calcKojo)
                                  ' Deduction rows are tagged Kai 8 and carry KOJO_KINGAKU as
                                  ' their value.
                                  table3.Rows.Add(calcKojo)
                              End Sub)


        '"4.日割"

        '計算結果_勤怠、計算用内訳(日割の日数)＝CalcDayListの要素数
        Dim calcKintaiAndUchiwake = From kintai As DataRow In calcKintaiData _
                                   Join uchiwake As DataRow In keisanUchiwakeData.AsEnumerable.Where(Function(u As DataRow) IsCalcTaishouShikyu(CStr(u.Item(M_NkyKyuyoKeisanUchiwakeData.COL_UCHIWAKE_BUNRUI_ID)))) _
                                   On kintai.Item(T_NkyKyuyoMeisaiKintaiData.COL_TSUKI) Equals uchiwake.Item(M_NkyKyuyoKeisanUchiwakeData.COL_TSUKI) _
                                   Select New Object() { _
                                       CInt(kintai.Item(T_NkyKyuyoMeisaiKintaiData.COL_TSUKI)), _
                                       4, _
                                       CInt(kintai.Item(T_NkyKyuyoMeisaiKintaiData.COL_NKY_KYUYO_KANRI_ID)), _
                                       kintai.Item(T_NkyKyuyoMeisaiKintaiData.COL_KOUMOKU_KBN).ToString(), _
                                       CInt(uchiwake.Item(M_NkyKyuyoKeisanUchiwakeData.COL_KOUMOKU_ID)), _
                                       CDec(kintai.Item(T_NkyKyuyoMeisaiKintaiData.COL_SETTEI_CHI)) _
                                   }

        ' Attendance rows are tagged Kai 4. Each is paired with every uchiwake row of the same
        ' month whose bunrui ID passes IsCalcTaishouShikyu, taking the item ID from that uchiwake
        ' row but the value from SETTEI_CHI. One attendance row for month 5 and two qualifying
        ' uchiwake rows for month 5 give two rows with the same value and different item IDs; a
        ' month with no qualifying uchiwake row adds nothing.
        calcKintaiAndUchiwake.ToList.ForEach(Sub(row)
                                                  table4.Rows.Add(row)
                                              End Sub)

        ' Union here compares DataRow objects by reference, so rows with identical values from
        ' different sources stay separate, and the list holds every row of the four tables.
        Dim ret = table1.AsEnumerable.Union(table2.AsEnumerable).Union(table3.AsEnumerable).Union(table4.AsEnumerable).ToList

        ' ImportRow copies each row and its values into calcTable, because a DataRow that already
        ' belongs to one table cannot be added to another.
        ret.ForEach(Sub(calcresult As DataRow)
                        '計算結果を集約する
                        calcTable.ImportRow(calcresult)
                    End Sub)

        '計算結果－計算用内訳に該当する項目を更新する
        Dim calcUchiwakeFound = (From calcUchiwake In calcUchiwakeData _
                                 Join keisanUchiwake As DataRow In keisanUchiwakeData.AsEnumerable.Where( _
                                     Function(keisanlist As DataRow) _
                                         CInt(keisanlist.Item(M_NkyKyuyoKeisanUchiwakeData.COL_KOUMOKU_ID)) = koumokuID AndAlso _
                                         IsCalcTaishouShikyu(CStr(keisanlist.Item(M_NkyKyuyoKeisanUchiwakeData.COL_UCHIWAKE_BUNRUI_ID)))) _
                                 On calcUchiwake.KeisanShikiID Equals keisanUchiwake.Item(M_NkyKyuyoKeisanUchiwakeData.COL_NKY_KEISAN_SHIKI_ID) _
                                 And calcUchiwake.Tsuki Equals keisanUchiwake.Item(M_NkyKyuyoKeisanUchiwakeData.COL_TSUKI) _
                                 And calcUchiwake.Uchiwake_Setteichi_ID Equals keisanUchiwake.Item(M_NkyKyuyoKeisanUchiwakeData.COL_NKY_KYUYO_UCHIWAKE_SETTEICHI_ID) _
                                 Group Join calcRow As DataRow In calcTable _
                                 On calcUchiwake.Tsuki Equals CInt(calcRow.Item("Tsuki")) _
                                 And calcUchiwake.Kai Equals CInt(calcRow.Item("Kai")) _
                                 And calcUchiwake.KanriID Equals CInt(calcRow.Item("KanriID")) _
                                 And calcUchiwake.KoumokuKbn Equals CStr(calcRow.Item("KoumokuKbn")) _
                                 And calcUchiwake.KoumokuID Equals CInt(calcRow.Item("KoumokuID")) _
                                 Into calcRows = Group _
                                 From resultRow In calcRows.DefaultIfEmpty _
                                 Where calcUchiwake.KeisanShikiID = keisanShikiID).ToList

        ' calcUchiwakeFound pairs each calcUchiwakeData row that has the given keisanShikiID and
        ' lines up with an uchiwake master row of item koumokuID (same formula, month and
        ' setteichi ID) with each calcTable row that has the same month, Kai, KanriID, item kind
        ' and item ID. The left outer group join pairs it with Nothing when no calcTable row
        ' matches. A row that matches several calcTable rows appears once per match, and the last
        ' assignment wins.
        calcUchiwakeFound.ForEach(Sub(found)
                                      '計算結果－計算用内訳存在するの場合、更新する
                                      If found.resultRow IsNot Nothing Then
                                          ' For example, a calcUchiwake row for month 4, Kai 8,
                                          ' KanriID 12 and item 3 takes the KOJO_KINGAKU of the
                                          ' deduction result with those keys, say 1500.
                                          found.calcUchiwake.KoumokuSetteichi = CDec(found.resultRow.Item("KoumokuSetteichi"))
                                      Else
                                          ' With no matching result, the value is set to 0 rather
                                          ' than left as it was, so rows that no source produced
                                          ' end with 0.
                                          found.calcUchiwake.KoumokuSetteichi = 0D
                                      End If
                                  End Sub)
    End Sub

#End Region

#Region "A190_計算式のマスタ情報再収集"

    ''' <summary>
    ''' 控除減額計算式栄GET
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="kojoData"></param>
    ''' <param name="keisanShikiData"></param>
    ''' <param name="calcData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetKojoKeisanShikiItem(ByVal tekiyoDate As String, _
                                         ByVal kojoData As NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable, _
                                         ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
                                         ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                         ) As List(Of KeisanShikiItem)

        ' The query below always assigns ret, so the function returns an empty list, not Nothing,
        ' when no rows match, for instance when calcData is empty and shikiIDList holds no IDs.
        ' shikiIDList holds each formula ID used by the calculation rows once.
        Dim ret As List(Of KeisanShikiItem) = Nothing

        '計算対象マスタ.計算式ID
        Dim shikiIDList As List(Of Integer) = (From calcRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In calcData Select calcRow.KeisanShikiID).Distinct.ToList

        '該当計算式.(計算した日数区分<>”04”AND計算した日数区分<>”pr04”)場合
        '控除減額栄　＝可変SQL（WHERE計算式.ID=F40.計算式.ID
        '							    AND 計算式.項目分類区分<>”0030”
        '								AND 計算式.項目分類区分<>”0090”
        '								AND マスタ_（自社）給与控除.データ区分=”5”
        '								AND マスタ_（自社）給与控除.控除ID>0)

        '選択【マスタ_給与控除.控除名】
        '	※AS控除名
        '	※集計キー【マスタ_給与控除.伝票連携内訳】
        '	※集計キー【計算式情報.計算式情報名称】
        '	※集計キー【マスタ_（自社）給与控除.控除額】 ・・・注１
        '	
        '	注１）
        '各計算実行時に一律='99999999'を設定。
        ret = (From kojoRow As DataRow In kojoData _
               Where CInt(kojoRow.Item(M_NkyKyuyoKojoData.COL_SHIKYU_KOUJO_KBN)) = KBN_KOJO _
               Join keisanRow As DataRow In keisanShikiData.AsEnumerable.Where( _
                   Function(keisan As DataRow) _
                       shikiIDList.Contains(CInt(keisan.Item(M_NkyKyuyoKeisanShikiData.COL_NKY_KEISAN_SHIKI_ID))) AndAlso _
                       GetKojoHaneiKbn(CInt(keisan.Item(M_NkyKyuyoKeisanShikiData.COL_JISSHI_KEISANTAISYO_KBN))) <> KBN_JISSHI_KEISANTAISYO_SYUTOKU_HASU) _
               On CStr(kojoRow.Item(M_NkyKyuyoKojoData.COL_DENPYO_RENKEI_UCHIWAKE)) _
                   Equals CStr(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_DENPYO_RENKEI_UCHIWAKE)) _
               And CInt(kojoRow.Item(M_NkyKyuyoKojoData.COL_KOUJO_ID)) _
                   Equals CInt(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KEISATSU_KOUJO_ID)) _
               Where GetZeikbnList().Contains(CStr(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KOUMOKU_HANTEI_KBN))) = False _
                   AndAlso _
                   GetKojokbnList().Contains(CStr(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KOUMOKU_HANTEI_KBN))) = False _
                   AndAlso _
                   CInt(kojoRow.Item(M_NkyKyuyoKojoData.COL_KOUJO_ID)) > 0 _
               Order By _
                   kojoRow.Item(M_NkyKyuyoKojoData.COL_KOUJO_NAME), _
                   keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KEISANSHIKI_NAME), _
                   kojoRow.Item(M_NkyKyuyoKojoData.COL_DENPYO_RENKEI_UCHIWAKE) _
               Select New KeisanShikiItem With { _
                       .KeisanName = CStr(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KEISANSHIKI_NAME)), _
                       .KojoName = CStr(kojoRow.Item(M_NkyKyuyoKojoData.COL_KOUJO_NAME)), _
                       .DenpyoKeiRenke = CStr(kojoRow.Item(M_NkyKyuyoKojoData.COL_DENPYO_RENKEI_UCHIWAKE)) _
                       } _
               Distinct).ToList

        ' Only deduction master rows of kind KBN_KOJO with an ID above 0 are kept. They are joined
        ' on both DENPYO_RENKEI_UCHIWAKE and the deduction ID, and a formula is dropped if its
        ' judgement kind is in the tax or deduction lists or its GetKojoHaneiKbn result is
        ' KBN_JISSHI_KEISANTAISYO_SYUTOKU_HASU. Items are sorted by deduction name, then formula
        ' name, then DENPYO_RENKEI_UCHIWAKE, and Distinct removes repeats according to how
        ' KeisanShikiItem defines equality.
        Return ret
    End Function

    ''' <summary>
    ''' 控除金額計算
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="calcKojoData"></param>
    ''' <param name="keisanShikiData"></param>
    ''' <param name="shainKojoData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateKojoKeisan(ByVal koyouKbnID As Integer, _
                                            ByVal koumokuKbn As String, _
                                            ByVal koumokuID As Integer, _
                                            ByVal tekiyoDate As String, _
                                            ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable, _
                                            ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                            ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
                                            ByVal shainKojoData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoDataTable _
                                            ) As CNkyKyuyoCalcData
        ' ret starts as a new, empty CNkyKyuyoCalcData, and only its M_NkyKyuyoMeisaiKojo table is
        ' filled below. Callers therefore get new rows in a separate container while calcKojoData
        ' itself is not written to.
        Dim ret As New CNkyKyuyoCalcData

        '計算結果テーブル.入力データ.計算対象マスタ.計算式ID=F.計算式ID
        '計算結果テーブル.入力データ.計算対象マスタ.表示月区分～計算式ID
        '計算過月計算結果.過月∩計算対象月～計算式ID

        Dim ansny = (From calcKojoRow As DataRow In calcKojoData _
                     Join kakotsukiRow As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow In kakotsukiData _
                     On CInt(calcKojoRow.Item(T_NkyKyuyoMeisaiKojoData.COL_TSUKI)) _
                        Equals _
                        kakotsukiRow.KanoTsuki _
                     And _
                        CInt(calcKojoRow.Item(T_NkyKyuyoMeisaiKojoData.COL_NKY_KEISAN_SHIKI_ID)) _
                        Equals _
                        kakotsukiRow.KeisanShikiID _
                     Join keisanRow As DataRow In keisanShikiData _
                     On kakotsukiRow.KeisanShikiID _
                        Equals _
                        CInt(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_NKY_KEISAN_SHIKI_ID)) _
                     Where Not GetZeikbnList().Contains(CStr(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KOUMOKU_HANTEI_KBN))) _
                     AndAlso Not GetKojokbnList().Contains(CStr(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KOUMOKU_HANTEI_KBN))) _
                     Join shainRow As DataRow In shainKojoData _
                     On CInt(keisanRow.Item(M_NkyKyuyoKeisanShikiData.COL_KEISATSU_KOUJO_ID)) _
                        Equals _
                        CInt(shainRow.Item(M_NkyShainKyuyoKojoData.COL_KOJO_ID)) _
                     Select shainRow, keisanRow, kakotsukiRow).ToList

        ' The join above keeps a deduction result row only under three conditions: a
        ' month-judgement row has KanoTsuki equal to its month and the same formula ID; the
        ' formula's judgement kind is in neither the tax list nor the deduction list; and the
        ' employee deduction master has a row for the formula's KEISATSU_KOUJO_ID. Each surviving
        ' combination adds one row, so one result row that matches two judgement rows and two
        ' employee rows gives four new rows.
        ansny.ForEach(Sub(tmp)
                          Dim insRow As DataRow = ret.M_NkyKyuyoMeisaiKojo.NewRow
                          ' The month written is the judgement row's Tsuki, not the KanoTsuki used
                          ' for matching, so a result can be recorded under a different month than
                          ' the one it was matched on.
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_TSUKI) = tmp.kakotsukiRow.Tsuki
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_NKY_KEISAN_SHIKI_ID) = tmp.kakotsukiRow.KeisanShikiID
                          ' KanriID is taken from the employee row's NKY_KYUYO_KOJO_ID. Item kind,
                          ' item ID, setteichi ID and amount also come from the employee master,
                          ' not from the matched result row.
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_NKY_KYUYO_KANRI_ID) = tmp.shainRow.Item(M_NkyShainKyuyoKojoData.COL_NKY_KYUYO_KOJO_ID)
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_KOUMOKU_KBN) = tmp.shainRow.Item(M_NkyShainKyuyoKojoData.COL_KOUMOKU_KBN)
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_KOUMOKU_ID) = tmp.shainRow.Item(M_NkyShainKyuyoKojoData.COL_KOUMOKU_ID)
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_UCHIWAKE_SETTEICHI_ID) = tmp.shainRow.Item(M_NkyShainKyuyoKojoData.COL_UCHIWAKE_SETTEICHI_ID)
                          ' KANRI_NO and SHIKYU_KOUJO_KBN are fixed at 0 for every generated row.
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_KANRI_NO) = 0
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_KOJO_KINGAKU) = tmp.shainRow.Item(M_NkyShainKyuyoKojoData.COL_KOUJO_GAKU)
                          insRow.Item(M_NkyKyuyoMeisaiKojoData.COL_SHIKYU_KOUJO_KBN) = 0
                          ret.M_NkyKyuyoMeisaiKojo.Rows.Add(insRow)

                      End Sub)

        ' AcceptChanges moves the new rows from Added to Unchanged, so anything that later reads
        ' only changed rows will not treat them as inserts.
        ret.AcceptChanges()

        ' The returned container's table is empty when nothing matched.
        Return ret
    End Function

#End Region

End Class
