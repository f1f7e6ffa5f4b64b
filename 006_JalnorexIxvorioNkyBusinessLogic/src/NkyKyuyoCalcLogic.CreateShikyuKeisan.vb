' Builds a result set of calculation rows from salary-detail payment rows by inner-joining them
' with period-judgement rows, formula rows and employee salary-basis payment rows, so only detail
' rows matched in all three tables come through. Each match becomes one row in the CalcData table
' of a new CNkyKyuyoCalcData, stamped with tekiyoDate, and the set is then committed before it is
' returned.
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' 納期計算を実行する
    ''' </summary>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <param name="koumokuKbn">納期計算項目_納期計算項目区分</param>
    ''' <param name="koumokuID">納期計算項目_納期計算項目ID</param>
    ''' <param name="tekiyoDate">納期計算項目_適用日</param>
    ''' <param name="calcShikyuData">給与明細_支給保険データテーブル</param>
    ''' <param name="kakotsukiData">納期計算判定_納期計算判定適用期間データテーブル</param>
    ''' <param name="keisanShikiData">納期計算計算式データテーブル</param>
    ''' <param name="shainShikyuData">社員給与基本_社員給与基本支給データテーブル</param>
    ''' <returns>納期計算データ</returns>
    Private Function CreateShikyuKeisan(ByVal koyouKbnID As Integer, _
                                        ByVal koumokuKbn As String, _
                                        ByVal koumokuID As Integer, _
                                        ByVal tekiyoDate As String, _
                                        ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                        ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
                                        ByVal shainShikyuData As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuDataTable) As CNkyKyuyoCalcData

        '納期計算データテーブルを定義
        Dim retDt As New CNkyKyuyoCalcData

        ' Keys use Key-only anonymous types, so each join matches on equal field values. A detail
        ' row passes the first join only if its 適用年月日 lies inclusively between the judgement row's
        ' 開始年月日 and 終了年月日. The judgement row then supplies the formula ID and payment keys for the
        ' next two joins. Because these are inner joins, a detail row matching two judgement or
        ' salary rows is emitted twice, and one missing any match is dropped.
        Dim groupedList = (From calcData In calcShikyuData _
                 Join kakotsukiRowEnumerable In kakotsukiData.AsEnumerable() _
                     On New With {Key .koumokuId = kakotsukiRowEnumerable.納期計算対象項目ID, _
                                  Key .koumokuKbn = kakotsukiRowEnumerable.納期計算対象項目区分, _
                                  Key .keisanId = kakotsukiRowEnumerable.納期計算ID} _
                     Equals New With {Key .koumokuId = calcData.給与項目ID, _
                                      Key .koumokuKbn = calcData.給与項目区分, _
                                      Key .keisanId = calcData.納期計算ID} _
           Where kakotsukiRowEnumerable.開始年月日 <= calcData.適用年月日 And _
                 calcData.適用年月日 <= kakotsukiRowEnumerable.終了年月日 _
           Join keisanShikiEnumerable In keisanShikiData.AsEnumerable() _
             On New With {Key .formula = kakotsukiRowEnumerable.納期計算計算式ID, _
                          Key .keisanId = calcData.納期計算ID, _
                          Key .keisanKbn = calcData.計算区分} _
             Equals _
                New With {Key .formula = keisanShikiEnumerable.納期計算計算式ID, _
                          Key .keisanId = keisanShikiEnumerable.納期計算ID, _
                          Key .keisanKbn = keisanShikiEnumerable.計算区分} _
           Join shikyuDataEnumerable In shainShikyuData.AsEnumerable() _
             On New With {Key .shiharaiKbn = kakotsukiRowEnumerable.納期計算支給支払区分, _
                          Key .senriyo = calcData.千両箱ID, _
                          Key .tsukiwariHurikekae = kakotsukiRowEnumerable.納期計算月割振替金額ID} _
             Equals New With {Key .shiharaiKbn = shikyuDataEnumerable.支給支払区分, _
                              Key .senriyo = shikyuDataEnumerable.千両箱ID, _
                              Key .tsukiwariHurikekae = shikyuDataEnumerable.月割振替金額ID} _
                 Where shainShikyuData.Where(Function(shikyuKey) shikyuKey.基準年月日 <= tekiyoDate And _
                                                                 shikyuKey.社員給与基本支給ID = shikyuDataEnumerable.社員給与基本支給ID _
                                                     ).Count() > 0 _
       Select calcData.納期計算ID, calcData.給与項目ID, calcData.例外区分, calcData.金額)

        ' The query is materialized first, and each projected row is added once in query order. An
        ' empty join result leaves CalcData empty, but a dataset is still returned.
        groupedList.ToList.ForEach(Sub(x)
                                       ' The fourth column is passed as Nothing and the sixth as
                                       ' the fixed string "0". The row's date column gets the
                                       ' caller's tekiyoDate, not the detail row's own 適用年月日.
                                       Dim calcRow As CNkyKyuyoCalcData.CalcDataRow = _
                                                retDt.CalcData.AddCalcDataRow(x.納期計算ID, _
                                                                              x.給与項目ID, _
                                                                              x.金額, _
                                                                              Nothing, _
                                                                              x.例外区分, _
                                                                              "0", _
                                                                              tekiyoDate)
                                   End Sub)

        ' Committing here marks every added row as Unchanged, so the caller receives the data
        ' without pending Added row states.
        retDt.AcceptChanges()
        Return retDt
    End Function

End Class
