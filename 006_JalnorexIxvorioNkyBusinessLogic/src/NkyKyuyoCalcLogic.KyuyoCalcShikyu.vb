' Builds payment-detail rows for the payroll calculation by joining payroll detail rows,
' per-person processing-month records and the payment master. The payment master is first narrowed
' to entries whose formula code is tied to both a payment-type formula and a normal payment
' breakdown. Each detail row is then matched to its processing-month records by KojinNo, and to
' those narrowed entries by item code, section and target number. Each match adds one row to the
' payment-detail table passed in. That row carries the detail row's keys, the processing year and
' month, the formula code and the amount.
Option Explicit On 
Option Strict On
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeisanShikiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKeisanUchiwakeData

Partial Public Class NkyKyuyoCalcLogic
  Inherits BusinessLogicBase

#Region "給与支給計算処理"

  ''' <summary>
  ''' 給与明細支給作成します
  ''' </summary>
  ''' <param name="kyuyoCalcShikyuData">給与明細支給データ</param>
  ''' <param name="tekiyoDate">適用年月</param>
  ''' <param name="kyuyoCalcData">給与明細データ</param>
  ''' <param name="kakotsukiData">過処理月マスタデータ</param>
  ''' <param name="kyuyoShikyuData">給与支給マスタデータ</param>
  ''' <param name="shainKyuyoShikyuData">社員給与支給マスタデータ</param>
  ''' <param name="kyuyoKeisanShikiData">給与計算式マスタデータ</param>
  ''' <param name="kyuyoKeisanUchiwakeData">給与計算式内訳マスタデータ</param>
  Private Sub AddKyuyoCalcShikyu(ByVal kyuyoCalcShikyuData As T_NkyKyuyoMeisaiShikyuDataTable _
                            , ByVal tekiyoDate As String _
                            , ByVal kyuyoCalcData As T_NkyKyuyoMeisaiDataTable _
                            , ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable _
                            , ByVal kyuyoShikyuData As M_NkyKyuyoShikyuDataTable _
                            , ByVal shainKyuyoShikyuData As M_NkyShainKyuyoShikyuDataTable _
                            , ByVal kyuyoKeisanShikiData As M_NkyKyuyoKeisanShikiDataTable _
                            , ByVal kyuyoKeisanUchiwakeData As M_NkyKyuyoKeisanUchiwakeDataTable)

    ' A master entry is kept only if its KyuyoKeisanShikiCode appears among formula rows of the
    ' payment calculation type, and also among breakdown rows with code
    ' KEISAN_UCHIWAKE_CODE_NORMAR and the payment content division. Distinct drops repeated rows,
    ' and the result is sorted by formula code.
    Dim shikyuShain = (From shikyu In kyuyoShikyuData _
                   Where _
                   kyuyoKeisanShikiData.Where(Function(style) style.KyuyoKeisanShiki = KEISAN_SHIKI_CALC_TYPE_SHIKYU).Any( _
                     Function(style) style.KyuyoKeisanCode = shikyu.KyuyoKeisanShikiCode) _
                   AndAlso _
                   kyuyoKeisanUchiwakeData.Where(Function(uchiwake) uchiwake.KeisanUchiwakeCode = KEISAN_UCHIWAKE_CODE_NORMAR _
                                                                AndAlso uchiwake.KyuyoKojoNaiyoKubun = KYUYOU_SHIKYU_KUBUN_SHIKYU).Any( _
                     Function(uchiwake) uchiwake.KyuyoKeisanCode = shikyu.KyuyoKeisanShikiCode) _
                 Order By shikyu.KyuyoKeisanShikiCode _
                 Select shikyu Distinct).ToList()

    Dim shikyuKanno = From shikyu In shainKyuyoShikyuData Select shikyu.KyuyoKeisanShikiCode Distinct

    Dim casheKyuyoCalcShikyuRow As New Dictionary(Of Integer, Integer)

    '---------------------------------------------------
    '明細データ毎に
    '---------------------------------------------------
    Dim shikyuShainlist = (From row In kyuyoCalcData _
                Group Join _
                  kakosyori In kakotsukiData On kakosyori.KojinNo Equals row.KojinNo Into ListKakosyori = Group _
                From kakosyori In ListKakosyori Where kakosyori.KeisanNendo IsNot Nothing _
                Group Join _
                    shikyu In shikyuShain On _
                      shikyu.KyuyoKeisanShikiCode Equals kakosyori.ShikyuKomokuCode Into ListShikyu = Group _
                From shikyu In ListShikyu Where row.SectionCode = shikyu.SectionCode AndAlso row.CalcTargetNo = shikyu.CalcTargetNo _
                Select row, kakosyori.KeisanNendo, kakosyori.KeisanTsuki _
                 , kakosyori.ShikyuKomokuCode, shikyu.KyuyoKeisanShikiCode, shikyu.KyuyoShikyuGaku).ToList()

    ' Each element comes from two inner joins. First, a detail row is paired with every
    ' processing-month record of the same KojinNo that has a KeisanNendo. Then each pair is
    ' matched with every narrowed master entry whose code equals ShikyuKomokuCode and whose
    ' SectionCode and CalcTargetNo equal the detail row's. A detail row with no match yields
    ' nothing, and a record matched by two entries yields two new rows.
    shikyuShainlist.ForEach(Sub(shikyuMeisai)

                              '明細単位の項目設定
                              Dim kyuyoCalcMeisaiRow = shikyuMeisai.row
                              ' The query kept only records with a KeisanNendo, so this conversion
                              ' never receives Nothing.
                              Dim keisanNendo = CType(shikyuMeisai.KeisanNendo, Integer)
                              Dim keisanTsuki = CType(shikyuMeisai.KeisanTsuki, Integer)
                              Dim shikyuKomokuCode = shikyuMeisai.ShikyuKomokuCode
                              Dim kyuyoKeisanShikiCode = shikyuMeisai.KyuyoKeisanShikiCode
                              Dim shikyuGaku = shikyuMeisai.KyuyoShikyuGaku
                              '明細単位の項目設定
                              Dim kyuyoCalcMeisaiShikyuRow = kyuyoCalcShikyuData.NewT_NkyKyuyoMeisaiShikyuRow()

                              ' The new row is still detached here and joins the table only at the
                              ' Add call after EndEdit.
                              kyuyoCalcMeisaiShikyuRow.BeginEdit()

                              ' The year-month comes from the caller, and the key fields below
                              ' come from the matched detail row, so each payment row points back
                              ' to it.
                              kyuyoCalcMeisaiShikyuRow.ShisanKeisanYM = tekiyoDate
                              kyuyoCalcMeisaiShikyuRow.KaisyaCode = kyuyoCalcMeisaiRow.KaisyaCode
                              kyuyoCalcMeisaiShikyuRow.KyoyoShikyuKubun = kyuyoCalcMeisaiRow.KyuyoKubun
                              kyuyoCalcMeisaiShikyuRow.ShisanKeisanKaisu = kyuyoCalcMeisaiRow.ShisanKeisanKaisu
                              kyuyoCalcMeisaiShikyuRow.KojinNo = kyuyoCalcMeisaiRow.KojinNo
                              kyuyoCalcMeisaiShikyuRow.SectionCode = kyuyoCalcMeisaiRow.SectionCode
                              kyuyoCalcMeisaiShikyuRow.CalcTargetNo = kyuyoCalcMeisaiRow.CalcTargetNo
                              kyuyoCalcMeisaiShikyuRow.KinmuhyoKikan = kyuyoCalcMeisaiRow.KinmuhyoKikan
                              ' The detail row's ShiharaiBi is stored as the actual payment day.
                              kyuyoCalcMeisaiShikyuRow.JituShiharaiBi = kyuyoCalcMeisaiRow.ShiharaiBi
                              ' keisanNendo and keisanTsuki are already Integer, so these casts
                              ' change nothing.
                              kyuyoCalcMeisaiShikyuRow.KeisanNendo = CType(keisanNendo, Integer)
                              kyuyoCalcMeisaiShikyuRow.KeisanTsuki = CType(keisanTsuki, Integer)
                              kyuyoCalcMeisaiShikyuRow.KyuyoKeisanShikiCode = kyuyoKeisanShikiCode
                              ' The amount is taken unchanged from the payment master entry and is
                              ' not computed here.
                              kyuyoCalcMeisaiShikyuRow.ShikyuGaku = shikyuGaku

                              kyuyoCalcMeisaiShikyuRow.EndEdit()

                              '明細単位の追加
                              kyuyoCalcShikyuData.AddT_NkyKyuyoMeisaiShikyuRow(kyuyoCalcMeisaiShikyuRow)


                            End Sub)

    ' Every row in the table is marked Unchanged here, the new ones included, so an adapter update
    ' afterward would not insert them as Added rows.
    kyuyoCalcShikyuData.AcceptChanges()

  End Sub

#End Region

End Class
