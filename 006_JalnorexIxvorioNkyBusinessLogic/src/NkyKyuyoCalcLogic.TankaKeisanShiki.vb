' Recomputes the hourly unit price rows of the payroll detail during calculation. For each (Tsuki,
' Kai, KanriID) whose detail rows use a formula of the KintaiFlag type, it first builds an
' attendance summary row and a payment total and caches both in dictionaries. It then matches each
' calcTankaData row against the tanka master rows in effect on tekiyoDate, the calendar and
' kakotsukiData. For each match it evaluates SimpleTankaKeisanShiki through CKeisanPartsLogic and
' collects the result in a scratch table that has no key. That table is merged into calcTankaData
' at the end, so both dictionaries must be filled before the price loop, which looks every key up
' in them.
Imports Framework.Data
Imports Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoCalcLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "給与計算式の更新（計算時）"
    ''' <summary>
    ''' 給与計算式の更新（計算時）
    ''' </summary>
    Private Sub UpdateTankaKeisanShiki(
        ByVal tekiyoDate As String,
        ByVal calcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable,
        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
        ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable,
        ByVal koyouKbnData As NkyKoyouKbnData.M_NkyKoyouKbnDataTable,
        ByVal calenderData As NkyCalenderData.M_NkyCalenderDataTable,
        ByVal koyouKbnCalenderData As NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderDataTable,
        ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable,
        ByVal yakushokuData As NkyYakushokuData.M_NkyYakushokuDataTable,
        ByVal tankaData As NkyKyuyoTankaData.M_NkyKyuyoTankaDataTable,
        ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable,
        ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable,
        ByVal shainTankaData As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaDataTable,
        ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable,
        ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable,
        ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable)


        ' Serves only as the column template for kintaiDayTable; no rows are added to it here.
        Dim kanriIDTable As New DataTable
        kanriIDTable.Columns.Add("Tsuki", GetType(Integer))
        kanriIDTable.Columns.Add("Kai", GetType(Integer))
        kanriIDTable.Columns.Add("KanriID", GetType(Integer))

        '残業・不就労明細の１日分をまとめる
        Dim kintaiDayTable As DataTable = kanriIDTable.Clone
        '分母時間単価集計テーブル
        Dim bunboTankaSumTable As New DataTable
        ' Scratch table handed to CreateOvertimeTeatTankaSummary; the same instance is passed for
        ' every key, so whatever that method leaves in it carries over from one key to the next.
        bunboTankaSumTable.Columns.Add("Tsuki", GetType(Integer))
        bunboTankaSumTable.Columns.Add("Kai", GetType(Integer))
        bunboTankaSumTable.Columns.Add("KanriID", GetType(Integer))
        bunboTankaSumTable.Columns.Add("ZangyouTankaTaisho", GetType(Decimal))
        bunboTankaSumTable.Columns.Add("FushurouTankaTaisho", GetType(Decimal))
        '分母時間単価集計テーブルの初期化に利用
        Dim bunboTankaSumTableClone As DataTable = bunboTankaSumTable.Clone

        ' Scratch table handed to CreateShikyuSummaryForCalc, likewise shared by every key.
        Dim shikyuSummaryTable As New DataTable
        shikyuSummaryTable.Columns.Add("Tsuki", GetType(Integer))
        shikyuSummaryTable.Columns.Add("Kai", GetType(Integer))
        shikyuSummaryTable.Columns.Add("KanriID", GetType(Integer))
        shikyuSummaryTable.Columns.Add("KoumokuKbn", GetType(String))
        shikyuSummaryTable.Columns.Add("KoumokuID", GetType(Integer))
        shikyuSummaryTable.Columns.Add("ShoteiRodouKbn", GetType(Decimal))
        shikyuSummaryTable.Columns.Add("BunboKeisu", GetType(Decimal))


        '勤怠をKanriID単位にまとめる
        Dim addedKintaiData As New Dictionary(Of Tuple(Of Integer, Integer, Integer), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow)

        '支給をKanriID単位にまとめる
        Dim addedShikyuData As New Dictionary(Of Tuple(Of Integer, Integer, Integer), Decimal)

        '管理月、コード毎の計算モードの集計
        Dim calcModeDatas =
            From keisanRow As DataRow In keisanShikiData
            Join calcRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In calcData.AsEnumerable
                On CInt(keisanRow.Item("KeisanShikiID")) Equals calcRow.KeisanShikiID
            Where keisanRow.Item("KeisanType") Is Nothing = False AndAlso keisanRow.Item("KeisanType").ToString = NkyKyuyoKakuteiSumKeisanType.KintaiFlag
            Select New Tuple(Of Integer, Integer, Integer)(calcRow.Tsuki, calcRow.Kai, calcRow.KanriID)

        ' calcModeDatas pairs each formula row whose KeisanType equals KintaiFlag with the detail
        ' rows that use its KeisanShikiID, giving one (Tsuki, Kai, KanriID) per pair. The query is
        ' deferred, so each ToList reruns the join. Dictionary.Add throws ArgumentException if the
        ' same triple appears twice, so the join must yield each triple once.
        calcModeDatas.ToList.ForEach(
            Sub(row)
                ' The summary is stored under a Tuple key; Tuple equality is by value, so the
                ' Tuple.Create lookups in the price loop find it.
                addedKintaiData.Add(row, CreateOvertimeTeatTankaSummary(kintaiDayTable, bunboTankaSumTable, row.Item1, row.Item2, row.Item3, tankaData, basicInfoData, kakotsukiData, calenderData, shainInfoData, calcKintaiData))
            End Sub)

        ' A second run of the same query fills addedShikyuData with one Decimal per triple; a
        ' duplicate triple throws here as well.
        calcModeDatas.ToList.ForEach(
            Sub(row)
                addedShikyuData.Add(row,
                    CreateShikyuSummaryForCalc(shikyuSummaryTable,
                                               row.Item1,
                                               row.Item2,
                                               row.Item3,
                                               koyouKbnData,
                                               calcData,
                                               calcShikyuData,
                                               shikyuData,
                                               shainInfoData,
                                               tekiyoDate))
            End Sub)

        '時間単価の初期化
        Dim newTankaData As New NkyKyuyoMeisaiTankaData
        ' Loosening the key columns and then dropping the primary key lets rows be added without a
        ' uniqueness check, so two results with equal keys both survive until the merge.
        For Each dc As DataColumn In newTankaData.T_NkyKyuyoMeisaiTanka.PrimaryKey
            dc.AllowDBNull = True
        Next
        newTankaData.T_NkyKyuyoMeisaiTanka.PrimaryKey = Nothing

        '時間単価項目のコード単位の計算式ＩＤを取得
        '管理月、コード毎の時給関連コードの集計
        calcTankaData.AsEnumerable().GroupJoin(
                tankaData.
                    Where(Function(tankaRow) CInt(tankaRow.Tekiyou_Start) <= CInt(tekiyoDate)).
                    Where(Function(tankaRow) (tankaRow.Item("Tekiyou_End") Is DBNull.Value = False AndAlso CInt(tekiyoDate) >= CInt(tankaRow.Tekiyou_Start) AndAlso CInt(tekiyoDate) <= CInt(tankaRow.Tekiyou_End)) OrElse (tankaRow.Item("Tekiyou_End") Is DBNull.Value = True AndAlso CInt(tekiyoDate) >= CInt(tankaRow.Tekiyou_Start))),
                New Func(Of DataRow, Tuple(Of String, Integer))(Function(ttl) New Tuple(Of String, Integer)(CStr(ttl("KoumokuKbn")), CInt(ttl("KoumokuID")))),
                New Func(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow, Tuple(Of String, Integer))(Function(tml) New Tuple(Of String, Integer)(CStr(tml.KoumokuKbn), CInt(tml.KoumokuID))),
                New Func(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow)))(Function(oneCalcKoumoku, tanka) New Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow))(oneCalcKoumoku, tanka))).
                        Join(
                (From dayRow As DataRow In calenderData
                Where CInt(dayRow.Item("Hidzuke")) >= CInt(tekiyoDate)
                Select New Tuple(Of Integer, Integer)(CInt(dayRow.Item("Nen")), CInt(dayRow.Item("Tsuki")))),
                Function(tankaAndTime) CInt(tankaAndTime.Item1("KanriTsuki")),
                Function(dayRowAndTankaAndTime) dayRowAndTankaAndTime.Item1,
                New Func(Of Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow)), Tuple(Of Integer, Integer), Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), Tuple(Of Integer, Integer))) _
                    (Function(timeTanka, timeDay) New Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), Tuple(Of Integer, Integer))(timeTanka.Item1, timeTanka.Item2, timeDay))).
        Join(
            kakotsukiData,
            New Func(Of Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), Tuple(Of Integer, Integer)), Tuple(Of Integer, Integer, Integer)) _
                (Function(tankaAndSumCode) New Tuple(Of Integer, Integer, Integer) _
                           (CInt(tankaAndSumCode.Item1("KanriTsuki")),
                            CInt(tankaAndSumCode.Item3.Item2),
                            CInt(tankaAndSumCode.Item3.Item1))),
            Function(col) New Tuple(Of Integer, Integer, Integer) _
                (CInt(col.Tsuki),
                 CInt(col.Kai),
                 CInt(col.KanriID)),
            Function(tankaAndSumCodeAndSumCal, col) New Tuple(Of Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), Tuple(Of Integer, Integer)), DataRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow)(tankaAndSumCodeAndSumCal, tankaAndSumCodeAndSumCal.Item1, col)).
        Join(
            tankaData.
                Where(Function(tankaRow) CInt(tankaRow.Tekiyou_Start) <= CInt(tekiyoDate)).
                Where(Function(tankaRow) (tankaRow.Item("Tekiyou_End") Is DBNull.Value = False AndAlso CInt(tekiyoDate) >= CInt(tankaRow.Tekiyou_Start) AndAlso CInt(tekiyoDate) <= CInt(tankaRow.Tekiyou_End)) OrElse (tankaRow.Item("Tekiyou_End") Is DBNull.Value = True AndAlso CInt(tekiyoDate) >= CInt(tankaRow.Tekiyou_Start))),
            Function(tbCodeAndKidoCalAndSumPattern) New Tuple(Of String, Integer) _
                (CStr(tbCodeAndKidoCalAndSumPattern.Item2("KoumokuKbn")), CInt(tbCodeAndKidoCalAndSumPattern.Item2("KoumokuID"))),
            Function(tankaMaster) New Tuple(Of String, Integer)(CStr(tankaMaster.KoumokuKbn), CInt(tankaMaster.KoumokuID)),
             Function(tbCodeAndKidoCalAndSumPatternAndtankaMaste, tankaMaster) _
                 New Tuple(Of Tuple(Of Tuple(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), Tuple(Of Integer, Integer)), DataRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow),
                           NkyKyuyoTankaData.M_NkyKyuyoTankaRow) _
                     (tbCodeAndKidoCalAndSumPatternAndtankaMaste, tankaMaster)).
       Where(Function(tbCodeAndKidoCalAndSumPatternAndtankaMaste) tbCodeAndKidoCalAndSumPatternAndtankaMaste.Item1.Item2("SimpleTankaKeisanShiki") IsNot Nothing AndAlso
                                                                  tbCodeAndKidoCalAndSumPatternAndtankaMaste.Item1.Item2("SimpleTankaKeisanShiki").ToString.Equals("") = False).
        ToList.ForEach(
        Sub(tankaCodeAndKidoCalAndSumPatternAndTankaData)

            ' Each element comes from a chain of steps. First a calcTankaData row is grouped with
            ' the master rows in effect on tekiyoDate. It is then paired with each calendar (Nen,
            ' Tsuki) dated on or after tekiyoDate whose Nen equals its KanriTsuki. Next it is
            ' matched to a kakotsukiData row, and finally joined again to each effective master
            ' row with the same KoumokuKbn and KoumokuID. An element is kept only if
            ' SimpleTankaKeisanShiki is non-empty; a DBNull value is excluded as well, because its
            ' ToString is empty.
            Dim kanriTsuki As Integer = CInt(tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item1.Item1("KanriTsuki"))
            ' kaisu is the calendar Tsuki and kanriId the calendar Nen; the kakotsukiData join
            ' matched these to the judgement row's Kai and KanriID, and kanriTsuki to its Tsuki.
            Dim kaisu As Integer = CInt(tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item1.Item3.Item2)
            ' The triple (kanriTsuki, kaisu, kanriId) must already be in both dictionaries; Item
            ' throws KeyNotFoundException for a triple whose detail rows had no KintaiFlag
            ' formula.
            Dim kanriId As Integer = CInt(tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item1.Item3.Item1)

            'CKeisanPartsLogicの生成
            Dim keisanPartsLogic As CKeisanPartsLogic = Me.GetCKeisanPartsLogic(
             addedKintaiData.Item(Tuple.Create(kanriTsuki, kaisu, kanriId)),
             tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item3,
             tankaCodeAndKidoCalAndSumPatternAndTankaData.Item2,
             kanriTsuki,
             kaisu,
             kanriId,
             koyouKbnData,
             addedShikyuData.Item(Tuple.Create(kanriTsuki, kaisu, kanriId)),
             tekiyoDate)

            ' The row is created from newTankaData's table so it can be added there, and every
            ' column used as a key elsewhere is filled before the add.
            Dim tankaRow As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow = newTankaData.T_NkyKyuyoMeisaiTanka.NewT_NkyKyuyoMeisaiTankaRow
            tankaRow.Tsuki = kanriTsuki
            tankaRow.Kai = kaisu
            tankaRow.KanriID = kanriId
            ' Tekiyou_Start is taken from the master row matched by the last join, which is in
            ' effect on tekiyoDate. With tekiyoDate 100, a row starting at 90 with no Tekiyou_End
            ' qualifies, while one starting at 90 and ending at 95 was filtered out. CInt on
            ' tekiyoDate and these columns requires each to be a numeric string.
            tankaRow.Tekiyou_Start = tankaCodeAndKidoCalAndSumPatternAndTankaData.Item2.Tekiyou_Start
            ' KoumokuKbn and KoumokuID come from the calcTankaData row; the join keys guarantee
            ' they equal the matched master row's values.
            tankaRow.KoumokuKbn = CStr(tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item2("KoumokuKbn"))
            tankaRow.KoumokuID = CInt(tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item2("KoumokuID"))
            ' KanriTsuki gets the same value as Tsuki, since both come from the calcTankaData
            ' row's KanriTsuki.
            tankaRow.KanriTsuki = kanriTsuki
            '2011/12/6追加
            tankaRow.SimpleTankaKeisanShiki = CStr(tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item2("SimpleTankaKeisanShiki"))
            '***********ここまで***********
            tankaRow.TankaKingaku = CStr(keisanPartsLogic.KeisanTanka(CStr(tankaCodeAndKidoCalAndSumPatternAndTankaData.Item1.Item2("SimpleTankaKeisanShiki"))))
            ' TankaKingaku holds KeisanTanka's result for the row's formula, converted with CStr,
            ' evaluated against the attendance, judgement, master and payment data passed to
            ' GetCKeisanPartsLogic.
            newTankaData.T_NkyKyuyoMeisaiTanka.AddT_NkyKyuyoMeisaiTankaRow(tankaRow)
        End Sub)
        ' Merge matches incoming rows by calcTankaData's own primary key, if it has one,
        ' overwriting matches and appending the rest; calcTankaData rows that produced no result
        ' stay as they were.
        calcTankaData.Merge(newTankaData.T_NkyKyuyoMeisaiTanka)


    End Sub
#End Region

End Class
