' Builds attendance-based salary calculation data for this partial logic class. One routine joins
' per-month attendance detail rows with the period rows and with the formulas tied to a given
' item. It turns each hour-unit attendance value into an amount row keyed by fiscal year, month
' and month kind. Another routine pairs attendance items with the attendance formulas that apply
' on the given date. It wraps each pair, together with the individuals found in the salary detail
' data, into formula items ordered for evaluation. A third routine only passes the attendance data
' on to UpdateKomokuSetteiGensanKomoku.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "方針　解決後にコードを綺麗にする"


#Region "１．勤怠のタイミングと時間項目の単位の不一致対応"

    ''' <summary>
    ''' Passes its inputs unchanged to UpdateKomokuSetteiGensanKomoku, moving the detail table ahead
    ''' of the applied date to match that method's parameter order; it adds no logic of its own.
    ''' </summary>
    Private Sub UpdateKintaiKagenKbn(ByVal tekiyoDate As String, _
                                     ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                     ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                     ByVal kintaiData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiDataTable)

        UpdateKomokuSetteiGensanKomoku(calcKintaiData, tekiyoDate, kakotsukiData, kintaiData)

    End Sub


#Region "A CreateKintaiKeisanData内　計算した金額の加算"

    ''' <summary>
    ''' Returns a CNkyKyuyoCalcData whose calcData gets one row for each matching combination of
    ''' detail row, period row and formula, so a detail row matched by two formulas yields two rows,
    ''' and no match leaves calcData empty.
    ''' </summary>
    Private Function CreateKintaiKeisanData(ByVal tekiyoDate As String, _
                                            ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                            ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                            ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
                                            ByVal koumokuKbn As String, _
                                            ByVal koumokuID As Integer, _
                                            ByVal koyouKbnID As Integer) As CNkyKyuyoCalcData

        ' Period rows count only when their aggregation kind equals ConstKeisanShikiChikuSystem,
        ' and CStr turns that integer into text so it can equal the formula's string
        ' SHUUKEI_CHIKU_KBN column. Only detail rows with TANI_KBN equal to Jikan, and only
        ' formulas for the requested item ID and item kind, pass. The value is CalcBunshi on the
        ' unit and the two time columns, with zeros for its last two arguments, passed through
        ' CalcShikiKagenJougen with two further zeros. The projected array runs value, year,
        ' month, month kind, while AddRow takes koyouKbnID before the month kind, so p(3) goes
        ' last.
        Dim ret As New CNkyKyuyoCalcData

        ' 定数かつ時間単位の勤怠項目を取得
        ' 月毎の値を計算する
        Call ( _
        From calc In calcKintaiData.AsEnumerable() _
        Join kakotsuki In kakotsukiData.AsEnumerable().Where(Function(p) p.SHUUKEI_CHIKU_KBN = ConstKeisanShikiChikuSystem) _
        On calc.Field(Of Integer)("KYUYO_NENDO") Equals kakotsuki.KYUYO_NENDO _
        And calc.Field(Of Integer)("KYUYO_TSUKI_KBN") Equals kakotsuki.KYUYO_TSUKI_KBN _
        And calc.Field(Of Integer)("TSUKI") Equals kakotsuki.TSUKI _
        Join kintaiKeisanShiki In keisanShikiData.AsEnumerable().Where(Function(p) _
                                                                      p.Field(Of String)("TABLE_KBN") = ConstShikiTable.ConstKintai OrElse _
                                                                      p.Field(Of String)("TABLE_KBN") = ConstShikiTable.ConstKintaiKomoku) _
        On CInt(calc("TABLE_ID")) Equals kintaiKeisanShiki.Field(Of Integer)("TABLE_ID") _
        And calc.Field(Of String)("TABLE_KBN") Equals kintaiKeisanShiki.Field(Of String)("TABLE_KBN") _
        And CStr(kakotsuki.SHUUKEI_CHIKU_KBN) Equals kintaiKeisanShiki.Field(Of String)("SHUUKEI_CHIKU_KBN") _
        Where _
          CStr(calc("TANI_KBN")) = ConstTaniKbn.Jikan AndAlso _
          koumokuID = CInt(kintaiKeisanShiki("KOUMOKU_ID")) AndAlso _
          koumokuKbn = CStr(kintaiKeisanShiki("KOUMOKU_KBN")) _
        Select New Object() { _
          CalcShikiKagenJougen(CalcBunshi(calc("TANI_KBN"), _
                                          calc("KINTAI_TIME"), _
                                          calc("KINTAI_TIKU_TIME"), _
                                          0, _
                                          0), _
                               0, 0), _
          calc("KYUYO_NENDO"), _
          calc("TSUKI"), _
          calc("KYUYO_TSUKI_KBN")} _
        ).ToList().ForEach(Sub(p) ret.calcData.AddRow(p(0), _
                                                      p(1), _
                                                      p(2), _
                                                      koyouKbnID, _
                                                      p(3)))

        ' ret is created above, so callers always get an object, and its table is empty when
        ' nothing matched.
        Return ret

    End Function

#End Region


#Region "B GetKintakuKeisanShikiItem"

    ''' <summary>賞与時　計算式情報込みの勤怠データを取得</summary>
    ''' <param name="kintaiData">勤怠データ</param>
    ''' <param name="keisanShikiData">SQLで取得した勤怠項目にひも付く月次給与計算式データ</param>
    ''' <param name="calcData">SQLで取得した月次給与計算データ</param>
    ''' <returns>Listなど</returns>
    Private Function GetKintaiKeisanShikiItem(ByVal tekiyoDate As String, _
                                              ByVal kintaiData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiDataTable, _
                                              ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
                                              ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable) _
        As List(Of KeisanShikiItem)

        ' 個人ID
        Dim kojinIDList As List(Of Integer) = _
        calcData.AsEnumerable().Select(Function(p) p.KOJIN_ID).Distinct().ToList()

        ' Formulas must have item kind Kintai and table kind ShikiShugiKbn or Kintai, and
        ' attendance rows must pass MatchTekiyoDate for tekiyoDate. Ordering by aggregation kind,
        ' then item ID, then SHIKI_RANK keeps each item's formulas in rank order within each kind.
        ' The same distinct KOJIN_ID list built above is passed to every KeisanShikiItem, and
        ' items are still built when calcData is empty and that list has no entries.
        Dim ret As List(Of KeisanShikiItem) = _
        (From kintai _
        In kintaiData.AsEnumerable() _
        Join keisanshiki _
        In keisanShikiData.AsEnumerable().Where(Function(p) p.Field(Of String)("KOUMOKU_KBN") = ConstKoumokuKbn.Kintai) _
        On _
          kintai.Field(Of Integer)("KOUMOKU_ID") Equals keisanshiki.Field(Of Integer)("KOUMOKU_ID") _
        Where _
          { _
            ConstShikiTable.ConstShikiShugiKbn, _
            ConstShikiTable.ConstKintai _
          }.Contains(keisanshiki.Field(Of String)("TABLE_KBN")) _
        AndAlso _
          MatchTekiyoDate(kintai, tekiyoDate) _
        Order By keisanshiki("SHUUKEI_CHIKU_KBN"), kintai("KOUMOKU_ID"), keisanshiki("SHIKI_RANK") _
        Select New KeisanShikiItem(kojinIDList, kintai, keisanshiki)).ToList()

        ' The list is empty when no attendance row joins a qualifying formula.
        Return ret

    End Function

#End Region


#End Region


#End Region

End Class
