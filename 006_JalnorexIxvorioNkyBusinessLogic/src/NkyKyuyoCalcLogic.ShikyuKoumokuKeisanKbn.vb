' Within the payroll calculation class, two private routines re-evaluate payroll detail rows
' against past-month judgement rows, and neither returns a value. Each routine inner-joins the
' detail rows to judgement rows by employee number, item ID and output category. It then
' left-joins master rows, so a missing master arrives as Nothing instead of removing the detail
' row. The first routine uses judgement rows of minor class 1: for each tuple it computes a base
' amount, then passes that amount to KakoSyozokuKijun. The second uses minor class 2 and calls
' MakeCalcItem for each tuple. Both build the whole result with ToList before any per-tuple call
' runs.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 給与計算処理クラス
''' </summary>
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "基本給再計算(支給)の更新"
    ''' <summary>
    ''' 基本給再計算:支給履歴の更新(月給から時給への変更)
    ''' </summary>
    ''' <param name="tekiyoDate">対象日付</param>
    ''' <param name="calcShikyuData">更新対象とする支給データ</param>
    ''' <param name="kakotsukiData">過去月計算判定データ</param>
    ''' <param name="shainShikyuData">社員給与支給データ</param>
    ''' <param name="keisanShikiData">給与計算式マスタデータ</param>
    ''' <param name="keisanTableData">給与計算テーブルマスタデータ</param>
    ''' <param name="shikyuData">給与支給マスタデータ</param>
    Private Sub UpdateShikyuKoumokuKeisanKbn(ByVal tekiyoDate As String, _
                                                ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                                ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                                ByVal shainShikyuData As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuDataTable, _
                                                ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
                                                ByVal keisanTableData As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableDataTable, _
                                                ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable)

        ' The inner join keeps only detail rows that have a judgement row of major 1/minor 1 for
        ' SHIKYU, or of major 3/minor 1 for KOJYO. Each Group Join followed by DefaultIfEmpty acts
        ' as a left join, and any of them can match several rows. One detail row therefore yields
        ' a tuple for every combination: two employee master rows and three formula rows give six
        ' tuples, and so six calls. Masters join only when their period start date equals the
        ' detail row's effective date. Key columns are converted with CType, so a DBNull in a key
        ' column throws.
        Call (From calc As DataRow In calcShikyuData _
                  Join kakotsuki In kakotsukiData.AsEnumerable.Where(Function(row As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow) _
                            (row.大分類 = 1 AndAlso row.小分類 = 1 AndAlso row.計算項目区分 = C_KEISANKOUMOKUKBN.SHIKYU) _
                            OrElse _
                            (row.大分類 = 3 AndAlso row.小分類 = 1 AndAlso row.計算項目区分 = C_KEISANKOUMOKUKBN.KOJYO) _
                            ) _
                  On CType(calc.Item(NkyKyuyoMeisaiShikyuData.shainNoColumn.ColumnName), String) Equals kakotsuki.社員NO _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) Equals kakotsuki.項目ID _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.syutsuryokuKbnColumn.ColumnName), Integer) Equals kakotsuki.出力区分 _
                  Group Join shain In shainShikyuData.AsEnumerable.Where(Function(row As DataRow) _
                                                                row(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName) IsNot DBNull.Value _
                                                                AndAlso CType(row(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName), Integer) = 1 _
                                                                ) _
                  On CType(calc.Item(NkyKyuyoMeisaiShikyuData.shainNoColumn.ColumnName), String) Equals CType(shain(ShainKyuyoShikyuData.shainNoColumn.ColumnName), String) _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.yukoKikanTekiyoYMDColumn.ColumnName), Integer) Equals CType(CType(shain(ShainKyuyoShikyuData.yukoKikanKaishiYMDColumn.ColumnName), Integer), Integer) _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) Equals CType(shain(ShainKyuyoShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) _
                  Into sGroup = Group _
                  From shainShikyu In sGroup.DefaultIfEmpty _
                  Group Join keisanshiki In keisanShikiData.AsEnumerable.Where(Function(row As DataRow) _
                                                                      row(NkyKyuyoKeisanShikiData.keisankeisanTableKbnColumn.ColumnName) IsNot DBNull.Value _
                                                                      ) _
                  On CType(calc.Item(NkyKyuyoMeisaiShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) Equals CType(keisanshiki(NkyKyuyoKeisanShikiData.kyuyoKoumokuIdColumn.ColumnName), Integer) _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.yukoKikanTekiyoYMDColumn.ColumnName), Integer) Equals CType(CType(keisanshiki(NkyKyuyoKeisanShikiData.yukoKikanKaishiYMDColumn.ColumnName), Integer), Integer) _
                  Into kGroup = Group _
                  From keisanshiki In kGroup.DefaultIfEmpty _
                  Group Join table In keisanTableData.AsEnumerable.Where(Function(row As DataRow) _
                                                         row(NkyKyuyoKeisanTableData.keisanKbnColumn.ColumnName) IsNot DBNull.Value _
                                                         AndAlso CType(row(NkyKyuyoKeisanTableData.keisanKbnColumn.ColumnName), Integer) = C_KEISANKOUMOKUKBN.KINYABI _
                                                         ) _
                  On If(keisanshiki Is Nothing, CType(Nothing, Integer?), CType(CType(keisanshiki.Item(NkyKyuyoKeisanShikiData.tableIdColumn.ColumnName), Integer), Integer?)) Equals CType(CType(table(NkyKyuyoKeisanTableData.tableIdColumn.ColumnName), Integer), Integer?) _
                  And If(keisanshiki Is Nothing, CType(Nothing, Integer?), CType(CType(keisanshiki.Item(NkyKyuyoKeisanShikiData.yukoKikanKaishiYMDColumn.ColumnName), Integer), Integer?)) Equals CType(CType(table(NkyKyuyoKeisanTableData.yukoKikanKaishiYMDColumn.ColumnName), Integer), Integer?) _
                  Into tGroup = Group _
                  From table In tGroup.DefaultIfEmpty _
                  Group Join shiharaicycle In shikyuData.AsEnumerable.Where(Function(row As DataRow) _
                                                                   row(NkyKyuyoKeisanShikiData.keisankeisanTableKbnColumn.ColumnName) IsNot DBNull.Value _
                                                                   AndAlso CType(row(NkyKyuyoKeisanShikiData.keisankeisanTableKbnColumn.ColumnName), Integer) = C_KEISANKOUMOKUKBN.KINYABI) _
                  On CType(calc.Item(NkyKyuyoMeisaiShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) Equals CType(shiharaicycle(NkyKyuyoShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.yukoKikanTekiyoYMDColumn.ColumnName), Integer) Equals CType(CType(shiharaicycle(NkyKyuyoShikyuData.yukoKikanKaishiYMDColumn.ColumnName), Integer), Integer) _
                  Into nGroup = Group _
                  From shiharaicycle In nGroup.DefaultIfEmpty _
            ).ToList.ForEach( _
                   Sub(ttb)
                       ' Bundles one tuple's rows for the helpers. Calc and KakoTsuki are always
                       ' set because they come from the inner join. ShainShikyu, KeisanShiki,
                       ' KeisanTable and ShikyuSaikeisan are Nothing whenever their left join
                       ' found no match. KeisanTable is also Nothing whenever KeisanShiki is
                       ' Nothing, because the table join key then becomes a null Integer?, which
                       ' never equals the non-null key built from a table row.
                       Dim relation As New EdabanRelationData With {.Calc = ttb.calc, .KakoTsuki = ttb.kakotsuki, .ShainShikyu = ttb.shainShikyu, _
                                                   .KeisanShiki = ttb.keisanshiki, .KeisanTable = ttb.table, .ShikyuSaikeisan = ttb.shiharaicycle}

                       ' Declared inside the lambda, so every tuple starts from Nothing, and an
                       ' amount computed for one tuple never carries over into the next tuple's
                       ' calls.
                       Dim kakoKijunKingaku As Integer?
                       '過去計算用の基準額の計算処理 (kakoKijunKingakuに計算式を使って設定)
                       Call Me.MakeKijunKingaku(tekiyoDate, relation, kakoKijunKingaku)

                       ' The two calls must stay in this order. KakoSyozokuKijun receives the
                       ' amount built by MakeKijunKingaku as sgCalcKijunGaku, together with the
                       ' same relation and tekiyoDate. If the calls were swapped, it would get the
                       ' still-unassigned Nothing.
                       With relation.Calc
                           '基本給に対して、支給区分を持つ行が2回以上発生するのは、時給から月給に切り替わった月を想定している。
                           '対象の支給項目が上記の条件と異なる場合は、falseを返却するものとする。
                           '過去計算基準額の算出(支給額1+支給区分2の場合、支給額2に格納する値。日割り計算により導かれる)
                           Me.KakoSyozokuKijun(relation, calcTaisyoDate:=tekiyoDate, sgCalcKijunGaku:=kakoKijunKingaku)

                       End With
                   End Sub)
    End Sub
#End Region

#Region "基本給再計算(支給)の更新"
    ''' <summary>
    ''' 基本給再計算:支給の更新
    ''' </summary>
    ''' <param name="tekiyoDate">対象日付</param>
    ''' <param name="calcShikyuData">更新対象とする支給データ</param>
    ''' <param name="kakotsukiData">過去月計算判定データ</param>
    ''' <param name="shainShikyuData">社員給与支給データ</param>
    Private Sub UpdateShikyuByShainKyuyoShikyu(ByVal tekiyoDate As String, _
                                        ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                        ByVal shainShikyuData As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuDataTable)


        '支給マスタで得られた計算区分-1(通常給与、計算式取得前or社員支給マスタデータが過去の場合)=給与月計算の更新
        '社員給与支給マスタデータの計算区分-2(使用者側で給与を変更した場合)=使用者が修正した本来の給与月計算の更新

        Call (From calc As DataRow In calcShikyuData _
                  Join kakotsuki In kakotsukiData.AsEnumerable.Where(Function(c As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow) _
                                                            (c.大分類 = 1 AndAlso c.小分類 = 2 AndAlso c.計算項目区分 = C_KEISANKOUMOKUKBN.SHIKYU) _
                                                        OrElse (c.大分類 = 3 AndAlso c.小分類 = 2 AndAlso c.計算項目区分 = C_KEISANKOUMOKUKBN.KOJYO) _
                            ) _
                  On CType(calc.Item(NkyKyuyoMeisaiShikyuData.shainNoColumn.ColumnName), String) Equals kakotsuki.社員NO _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) Equals kakotsuki.項目ID _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.syutsuryokuKbnColumn.ColumnName), Integer) Equals kakotsuki.出力区分 _
                  Group Join shain In shainShikyuData.AsEnumerable.Where(Function(r As DataRow) _
                                                                    (r(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName) IsNot DBNull.Value AndAlso CType(r(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName), Integer) = 1) _
                                                                OrElse (r(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName) IsNot DBNull.Value AndAlso CType(r(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName), Integer) = 2) _
                                                                ) _
                  On CType(calc.Item(NkyKyuyoMeisaiShikyuData.shainNoColumn.ColumnName), String) Equals CType(shain(ShainKyuyoShikyuData.shainNoColumn.ColumnName), String) _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.yukoKikanTekiyoYMDColumn.ColumnName), Integer) Equals CType(CType(shain(ShainKyuyoShikyuData.yukoKikanKaishiYMDColumn.ColumnName), Integer), Integer) _
                  And CType(calc.Item(NkyKyuyoMeisaiShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) Equals CType(shain(ShainKyuyoShikyuData.shikyuKoumokuIdColumn.ColumnName), Integer) _
                  Into sGroup = Group _
                  From shainShikyu In sGroup.DefaultIfEmpty _
                  Where shainShikyu Is Nothing _
                    OrElse shainShikyu.Item(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName) Is DBNull.Value _
                    OrElse CType(shainShikyu(ShainKyuyoShikyuData.keisanKbnColumn.ColumnName), Integer) <> 1 _
            ).ToList.ForEach( _
                   Sub(ttb)
                       ' This query inner-joins judgement rows of minor class 2 (major 1 SHIKYU or
                       ' major 3 KOJYO) and left-joins employee master rows whose calculation
                       ' category is 1 or 2. The Where clause then discards tuples whose master
                       ' has category 1. A detail row matching one category-1 and one category-2
                       ' master yields a single tuple carrying the category-2 row. A row matching
                       ' only a category-1 master vanishes entirely, because its group is not
                       ' empty and DefaultIfEmpty adds no Nothing. A row matching no master yields
                       ' one tuple with shainShikyu Nothing. MakeCalcItem thus receives either
                       ' Nothing or a category-2 row.
                       With ttb.shainShikyu
                           '過去計算基準額の取得処理
                           Call Me.MakeCalcItem(tekiyoDate, _
                                               kakotsuki:=ttb.kakotsuki, _
                                                calc:=ttb.calc, _
                                                shainShikyu:=ttb.shainShikyu _
                                               )
                       End With
                   End Sub)
    End Sub
#End Region

End Class
