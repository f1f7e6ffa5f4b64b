' Fills payroll calculation rows from attendance and unit-price data. Each method joins typed
' DataTables with a LINQ query, flattens the matches into a list and writes values into the joined
' rows inside ForEach. Nothing is returned: results land in columns of the caller's tables, so the
' same table objects must be passed on to later steps. Attendance amounts go into a "Kintai "
' column of the calculation rows, worked hours are copied into KinmuJikanSu, and unit-price detail
' rows receive TankaKingaku from either the price master or an employee's own rate. Validity
' checks compare against tekiyoDate, or today when it is empty.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "勤怠計算規約を更新する"

    ''' <summary>
    ''' 勤怠計算規約を更新する
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="calcData"></param>
    ''' <param name="keisanShikiData"></param>
    ''' <param name="calcKintaiData"></param>
    ''' <param name="keisanshikiID"></param>
    ''' <param name="koumokuKbn"></param>
    ''' <param name="koumokuID"></param>
    ''' <param name="koyouKbnID"></param>
    ''' <remarks></remarks>
    Private Sub UpdateKintaiKeisanShiki(ByVal tekiyoDate As String,
                                        ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable,
                                        ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable,
                                        ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable,
                                        ByVal keisanshikiID As Integer, _
                                        ByVal koumokuKbn As String, _
                                        ByVal koumokuID As Integer, _
                                        ByVal koyouKbnID As Integer)
        '規約計算データと単価計算データをJOINして基本給計算結果データを作成
        Call (From item As CNkyKyuyoCalcData.C_NkyKyuyoCalcRow In calcData _
              Join keisanShiki As DataRow In keisanShikiData.AsEnumerable.Where(Function(r) r.Item("KeisanShikiID") = keisanshikiID) _
                On item.KaishaID Equals CInt(keisanShiki.Item("KaishaID")) _
                And item.Item("KeisanShikiCd").ToString Equals keisanShiki.Item("KeisanShikiCd").ToString _
                And item.KoyouKeitaiID Equals CInt(keisanShiki.Item("KoyouKeitaiID")) _
              Group Join kintaiRow As DataRow In calcKintaiData.AsEnumerable _
                On item.KaishaID Equals CInt(kintaiRow.Item("KaishaID")) _
                And item.ShainID Equals CInt(kintaiRow.Item("ShainID")) _
                And item.KoyouKeitaiID Equals CInt(kintaiRow.Item("KoyouKeitaiID")) _
                And item.Item("TaishoYM").ToString Equals kintaiRow.Item("TaishoYM").ToString _
                And CInt(item.Item("KyuyoKbn")) Equals CInt(kintaiRow.Item("KyuyoKbn")) _
                Into kintaiGroup = Group _
              From kintai In kintaiGroup _
              Where item.KoyouKeitaiID = koyouKbnID _
                AndAlso item.GetKoumokuIDData(koumokuKbn) = kintai.Item("KintaiKoumokuID") _
                AndAlso kintai.Item("KintaiKoumokuID") = koumokuID _
                AndAlso (item.ShainID = kintai.Item("ShainID")) _
                AndAlso (CDate(IIf(tekiyoDate.IsNullOrEmpty, Today, tekiyoDate)) >= kintai.Item("TekiyoStartDate") _
                    AndAlso CDate(IIf(tekiyoDate.IsNullOrEmpty, Today, tekiyoDate)) <= kintai.Item("TekiyoEndDate"))).ToList.ForEach(Sub(joinData)
                                    '日によって単価が変わる場合には、該当日を判定
                                    Dim calcDate As Date = GetCalcDate(koumokuKbn, _
                                                            joinData.keisanShiki, _
                                                            joinData.item._2009GetsujiSageKijunbi, _
                                                            joinData.item, _
                                                            kintai:=joinData.kintai)

                                    '単価項目IDを取得、単価計算
                                    '勤怠計算式の取得

                                    Dim calcedKintaiData As Decimal
                                    ' The detail row is looked up again in the attendance row's
                                    ' own table, keyed by calcDate's year-month rather than the
                                    ' TaishoYM used in the join. A date chosen by GetCalcDate in
                                    ' another month can therefore read a different detail row. The
                                    ' KinmuJikanSu and TanniKingaku used below come from this row,
                                    ' not from joinData.kintai.
                                    Dim row As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow = GetNkyKyuyoMeisaiKintaiRow(CType(joinData.kintai.Table, NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable), _
                                                joinData.item.KaishaID, _
                                                joinData.kintai.Item("KintaiKoumokuID"), _
                                                joinData.item.ShainID, _
                                                calcDate.ToString(Formats.YearMonth), joinData.kintai.Item("TekiyoStartDate"))

                                    '有休勤怠は0のまま
                                    If joinData.kintai.Item("KyuyoKeisanRyouKbn") = 9 Then
                                        '項目計算区分によって計算方法を変える
                                    ElseIf CType(joinData.keisanShiki.Item("tanka_keisan_kbn"), Integer) = 1 Then
                                        '固定単価の場合
                                        calcedKintaiData = CType(joinData.keisanShiki.Item("tanka"), Decimal) * CType(row.KinmuJikanSu, Decimal)
                                    ElseIf CType(joinData.keisanShiki.Item("tanka_keisan_kbn"), Integer) = 2 Then
                                        '可変単価の場合
                                        calcedKintaiData = CType(row.TanniKingaku, Decimal) * CType(row.KinmuJikanSu, Decimal)

                                    ElseIf CType(joinData.keisanShiki.Item("tanka_keisan_kbn"), Integer) = 0 Then
                                        ' calcedKintaiData is declared inside the lambda, so it
                                        ' starts at 0 for every matched row. A KyuyoKeisanRyouKbn
                                        ' of 9, or any tanka_keisan_kbn other than 1 or 2,
                                        ' therefore writes 0. In the fixed case, tanka 1500 and
                                        ' KinmuJikanSu 8 give 12000. The target column name is
                                        ' built from koumokuKbn: for "1", the value goes to
                                        ' "Kintai 1". If several attendance rows match one
                                        ' calculation row, the one handled last wins.
                                        calcedKintaiData = 0

                                    End If

                                    '基本規約計算用規約単価結果に値を設定
                                    joinData.item.Item("Kintai " + koumokuKbn) = calcedKintaiData

                                End Sub)

    End Sub


    ''' <summary>
    ''' 社員個別の目的
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="calcData"></param>
    ''' <param name="calcKintaiData"></param>
    ''' <remarks></remarks>
    Private Sub UpdateKintaiCalcResult(ByVal tekiyoDate As String,
                                        ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable,
                                        ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable,
                                        ByVal koumokuKbn As String,
                                        ByVal koumokuID As Integer,
                                        ByVal koyouKbnID As Integer)
        '規約計算データと単価計算データをJOINして基本給計算結果データを作成
        Call (From item In calcKintaiData _
              Join sourceData As CNkyKyuyoCalcData.C_NkyKyuyoCalcRow In calcData _
                On CInt(item.Item("KaishaID")) Equals sourceData.KaishaID _
                And CInt(item.Item("ShainID")) Equals sourceData.ShainID _
                And CInt(item.Item("KoyouKeitaiID")) Equals sourceData.KoyouKeitaiID _
                And item.Item("TaishoYM").ToString Equals sourceData.Item("TaishoYM").ToString _
                And CInt(item.Item("KyuyoKbn")) Equals CInt(sourceData.Item("KyuyoKbn")) _
              Where ((CInt(item.Item("KaishaID")) = sourceData.KaishaID) _
                AndAlso (CInt(item.Item("ShainID")) = sourceData.ShainID) _
                AndAlso (CInt(item.Item("KintaiKoumokuID")) = koumokuID) _
                AndAlso (sourceData.KoyouKeitaiID = koyouKbnID) _
                AndAlso (sourceData.GetKoumokuIDData(koumokuKbn) = item.Item("KintaiKoumokuID")) _
                AndAlso ((sourceData.IsNull("KyuyoKeisanKoumokuID") AndAlso Not CInt(item.Item("KintaiKoumokuID")) = 0 AndAlso Not CInt(item.Item("KintaiKoumokuID")) = 40) OrElse (Not sourceData.IsNull("KyuyoKeisanKoumokuID") AndAlso CInt(sourceData.Item("KyuyoKeisanKoumokuID")) = CInt(item.Item("KintaiKoumokuID")))))).ToList.ForEach(Sub(joinData)
                                    ' Rows pair on company, employee, employment type, target
                                    ' month and pay kind. The Where keeps only the requested
                                    ' attendance item, which must also equal the row's item for
                                    ' koumokuKbn. When KyuyoKeisanKoumokuID is null, attendance
                                    ' items 0 and 40 are skipped. When it is set, it must equal
                                    ' the attendance item: a value of 12 passes only item 12.
                                    ' Worked hours are copied as stored, and when several detail
                                    ' rows match, the last one overwrites the earlier ones.
                                    joinData.sourceData.Item("KinmuJikanSu") = joinData.item.Item("KinmuJikanSu")

                                End Sub)

    End Sub

    ''' <summary>
    ''' 計算式区分：４の勤怠計算のデータを基本給計算結果データに設定する
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="calcTankaData"></param>
    ''' <param name="kakotsukiData"></param>
    ''' <param name="tankaData"></param>
    ''' <remarks></remarks>
    Private Sub UpdateTankaKoumokuKeisanKbn(ByVal tekiyoDate As String, _
                                        ByVal calcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable, _
                                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                        ByVal tankaData As NkyKyuyoTankaData.M_NkyKyuyoTankaDataTable)
        ' Deleted judgment rows are filtered out first, because reading fields of a deleted
        ' DataRow throws. Only unit-price masters whose validity covers tekiyoDate (today when
        ' empty) take part, matched on company and on KyuyoKeisanKoumokuID and TankaKoumokuID
        ' each compared on its own. A detail row with no matching master is dropped, so its
        ' TankaKingaku is left unchanged.
        Call (From item In calcTankaData _
              Join kako In kakotsukiData.AsEnumerable.Where(Function(hantei) hantei.RowState <> DataRowState.Deleted) _
                On CInt(item.Item("KaishaID")) Equals kako.KaishaID _
                And CInt(item.Item("ShainID")) Equals kako.ShainID _
                And CInt(item.Item("KoyouKeitaiID")) Equals CInt(kako.Item("KoyouKeitaiID")) _
              Group Join tankaRow In tankaData.AsEnumerable.Where(Function(r) _
                    CDate(IIf(tekiyoDate.IsNullOrEmpty, Today, tekiyoDate)) >= r.TekiyoStartDate _
                    AndAlso _
                    CDate(IIf(tekiyoDate.IsNullOrEmpty, Today, tekiyoDate)) <= r.TekiyoEndDate) _
                On item.Item("KyuyoKeisanKoumokuID").ToString Equals tankaRow.KyuyoKeisanKoumokuID.ToString _
                And item.Item("TankaKoumokuID").ToString Equals tankaRow.TankaKoumokuID.ToString _
                And CInt(item.Item("KaishaID")) Equals tankaRow.KaishaID _
                Into tankaGroup = Group _
              From tanka In tankaGroup).ToList.ForEach(Sub(joinData)

                                    ' 単価項目IDを取得、単価計算
                                    ' 基本給計算結果基本給に値を設定
                                    Select Case joinData.tanka.TankaKeisanKbn
                                        ' Fixed price uses the master rate times the judgment
                                        ' row's TeijiJikanSu, not the worked hours.
                                        Case 1 '固定単価の場合
                                            ' For example, Tanka 1200 and TeijiJikanSu 160 give
                                            ' 192000.
                                            joinData.item.Item("TankaKingaku") = _
                                            joinData.tanka.Tanka * joinData.kako.TeijiJikanSu
                                        ' Variable price multiplies the judgment row's worked
                                        ' hours by the detail row's own Tanka, so the master rate
                                        ' is not used here.
                                        Case 2 '可変単価の場合
                                            ' KinmuJikanSu 150 with a detail Tanka of 1300 gives
                                            ' 195000.
                                            joinData.item.Item("TankaKingaku") = _
                                            joinData.kako.KinmuJikanSu * joinData.item.Item("Tanka")
                                        ' Kind 0 stores the master Tanka itself, with no hours
                                        ' applied.
                                        Case 0
                                            ' A TankaKeisanKbn other than 0, 1 or 2 matches no
                                            ' Case, so TankaKingaku keeps its earlier value.
                                            joinData.item.Item("TankaKingaku") = joinData.tanka.Tanka
                                    End Select

                                End Sub)

    End Sub
    ''' <summary>
    ''' 社員単価による単価の更新
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="calcTankaData"></param>
    ''' <param name="kakotsukiData"></param>
    ''' <param name="shainTankaData"></param>
    ''' <remarks></remarks>
    Private Sub UpdateTankaByShainKyuyoTanka(ByVal tekiyoDate As String, _
                                        ByVal calcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable, _
                                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                        ByVal shainTankaData As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaDataTable)
        '基本給計算データと基本給結果データをJOINしてデータを作成
        Call (From item In calcTankaData _
              Join kako In kakotsukiData.AsEnumerable.Where(Function(hantei) hantei.RowState <> DataRowState.Deleted) _
                On CInt(item.Item("KaishaID")) Equals kako.KaishaID _
                And CInt(item.Item("ShainID")) Equals kako.ShainID _
                And CInt(item.Item("KoyouKeitaiID")) Equals CInt(kako.Item("KoyouKeitaiID")) _
              Group Join tankaRow In shainTankaData.AsEnumerable.Where(Function(r) _
                    (CDate(IIf(tekiyoDate = String.Empty, Today, tekiyoDate)) >= CDate(r.Item("TekiyoStartDate"))) _
                    AndAlso (CDate(IIf(tekiyoDate = String.Empty, Today, tekiyoDate)) <= CDate(r.Item("TekiyoEndDate")))) _
                On CInt(item.Item("KaishaID")) Equals CInt(tankaRow.Item("KaishaID")) _
                And CInt(item.Item("ShainID")) Equals CInt(tankaRow.Item("ShainID")) _
                And CInt(kako.Item("KoyouKeitaiID")) Equals CInt(tankaRow.Item("KoyouKeitaiID")) _
                And item.Item("TankaKoumokuID").ToString Equals tankaRow.Item("TankaKoumokuID").ToString _
                And CInt(item.Item("KyuyoKbn")) Equals CInt(tankaRow.Item("KyuyoKbn")) _
                Into GrDatas = Group _
              From shainTanka In GrDatas _
              Where shainTanka.Item("KintaiKoumokuID").ToString = item.Item("KyuyoKeisanKoumokuID").ToString).ToList.ForEach(Sub(joinData)

                                    ' The employee's own rate replaces TankaKingaku outright, with
                                    ' no hours applied: KyuyoTanka 1800 stores 1800. A match needs
                                    ' a rate valid on tekiyoDate for the same company, employee,
                                    ' employment type, unit-price item and pay kind. Its
                                    ' KintaiKoumokuID must also equal the detail row's
                                    ' KyuyoKeisanKoumokuID as text, so a null on either side
                                    ' compares as an empty string. For a String, VB's = treats
                                    ' Nothing as equal to String.Empty, so a Nothing tekiyoDate
                                    ' also falls back to today. Detail rows without a matching
                                    ' employee rate are left unchanged.
                                    joinData.item.Item("TankaKingaku") = CType(joinData.shainTanka.Item("KyuyoTanka"), Decimal)

                                End Sub)
    End Sub

#End Region


End Class
