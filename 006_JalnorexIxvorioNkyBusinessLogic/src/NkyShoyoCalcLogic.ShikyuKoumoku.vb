' Builds and updates bonus-calculation data held in typed DataTables, using LINQ joins keyed on
' employee number, bonus history number and calc number. CreateDensankiTokureiCalcData reads three
' tables and returns a new dataset with one row per join match. The three Update methods edit
' calcShikyuData in place, writing SOAKC.Tsuika into S_KoumokuKeisanKbn. Every update path first
' inner-joins to past-month rows whose JissanKoumokuName starts with "基準額", so payment rows
' without such a row are never touched. Each method ends with AcceptChanges, leaving its changes
' committed in the table rather than pending.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "賞与計算データ作成"

    ''' <summary>
    ''' 賞与計算デンサンキトクレイ作成
    ''' </summary>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="shoyoCalcData">賞与計算データ</param>
    ''' <param name="shoyoZeiCalcData">賞与税計算データ</param>
    ''' <returns>賞与計算デンサンキトクレイデータ</returns>
    Private Function CreateDensankiTokureiCalcData(ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                                   ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable, _
                                                   ByVal shoyoZeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable) As CNkyShoyoDensankiTokureiCalcData

        ' The result starts empty and only gets rows from the join below, so when no calc row has
        ' both a matching DensankiTokurei past-month row and a matching tax row, the returned
        ' table is empty rather than Nothing.
        Dim l_CDensankiTokureiCalcData = New CNkyShoyoDensankiTokureiCalcData()

        '賞与計算データ、過去月算定結果ビュー、賞与計算ビューで結合（賞与計算データは複数レコード存在するため、過去月算定結果ビュー、賞与計算ビューを直積にすることなく結合したい為）  
        Call (From shoyoRec In shoyoCalcData _
              Join kakotsukiRec In (From kakotsukiRow In kakotsukiData _
                                    Where kakotsukiRow.DensanKomokuKbn = SOA.DensankiTokurei) _
                   On shoyoRec.ShainNo Equals kakotsukiRec.ShainNo _
                  And shoyoRec.ShoyoRirekiNo Equals kakotsukiRec.ShoyoRirekiNo _
                  And shoyoRec.ShoyoCalcNo Equals kakotsukiRec.ShoyoCalcNo _
              Join shoyozeiRec In shoyoZeiCalcData _
                   On kakotsukiRec.ShainNo Equals shoyozeiRec.ShainNo _
                  And kakotsukiRec.ShoyoRirekiNo Equals shoyozeiRec.ShoyoRirekiNo _
                  And kakotsukiRec.ShoyoCalcNo Equals shoyozeiRec.ShoyoCalcNo _
              Select New Object() {shoyoRec, kakotsukiRec, shoyozeiRec}) _
        .ToList() _
        .ForEach(
                 Sub(p)
                     ' Only the calc row at index 0 is read; the past-month and tax rows act only
                     ' as join filters. Because both joins are inner joins, a calc row matched by
                     ' two past-month rows and one tax row produces two identical output rows.
                     Dim shoyoRec = DirectCast(p(0), NkyShoyoCalcData.T_NkyShoyoCalcRow)
                     '賞与計算データの賞与計算対象年月、賞与計算基準日、賞与計算区分を格納
                     Dim l_Row = l_CDensankiTokureiCalcData.C_NkyShoyoDensankiTokureiCalc.NewC_NkyShoyoDensankiTokureiCalcRow()
                     With l_Row
                         .ShoyoCalcTaishoYM = shoyoRec.ShoyoCalcTaishoYM
                         .ShoyoCalcKijunDate = shoyoRec.ShoyoCalcKijunDate
                         .ShoyoCalcKbn = shoyoRec.ShoyoCalcKbn
                         ' The state flag comes from the S_ prefixed column of the calc row; the
                         ' other three fields are copied one-for-one.
                         .C_JotaiKbn = shoyoRec.S_C_JotaiKbn
                     End With
                     l_CDensankiTokureiCalcData.C_NkyShoyoDensankiTokureiCalc.AddC_NkyShoyoDensankiTokureiCalcRow(l_Row)
                 End Sub)
        ' Marks the added rows Unchanged, so the returned table reports no pending inserts.
        l_CDensankiTokureiCalcData.C_NkyShoyoDensankiTokureiCalc.AcceptChanges()

        Return l_CDensankiTokureiCalcData

    End Function

#End Region

#Region "賞与計算データ、社員賞与支給データ関連処理"
    ''' <summary>
    ''' Gives every payment row that has a matching 基準額 past-month row and no calc kind yet the
    ''' value SOAKC.Tsuika. The left join to employee settings for tekiyoDate filters nothing,
    ''' because DefaultIfEmpty keeps rows with no match. Its keys are still evaluated, so ShainNo,
    ''' ShoyoKomokuCode, S_SatsueNaibuCode and ShoyoSetteiLibUpdYMD must convert with CInt and CDate
    ''' or the query throws. The date is formatted with cDateFormat because the settings table
    ''' stores it as a string.
    ''' </summary>
    Private Sub UpdateKoumokuKeisanKbn(ByVal calcShikyuData As NkyShoyoCalcShikyuData.T_NkyShoyoCalcShikyuDataTable, _
                                       ByVal tekiyoDate As String, _
                                       ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                       ByVal shainShoyoShikyu As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuDataTable)
        'mod start 2010/01/18
        '一括処理で呼ばれるため
        '適用開始年月引数に追加
        'mod end 2010/01/18
        '金額項目
        '結合は結合条件を複数指定する-->無名型をキーにしないと無理
        Call (From shoyokomoku In calcShikyuData _
              Join kako In (From kakoRow In kakotsukiData _
                            Where kakoRow.JissanKoumokuName.StartsWith("基準額")) _
                   On CInt(shoyokomoku.Item("ShainNo")) Equals kako.ShainNo _
                  And CInt(shoyokomoku.Item("ShoyoRirekiNo")) Equals kako.ShoyoRirekiNo _
                  And CInt(shoyokomoku.Item("ShoyoCalcNo")) Equals kako.ShoyoCalcNo _
              Group Join shoyoKomokuKeisan In (From shainRow In shainShoyoShikyu _
                                               Where shainRow.Item("ShoyoSetteiTekiyoKaishiYM").Equals(tekiyoDate)) _
                   On CInt(shoyokomoku.Item("ShainNo")) Equals CInt(shoyoKomokuKeisan.Item("ShainNo")) _
                  And CInt(shoyokomoku.Item("ShoyoKomokuCode")) Equals CInt(shoyoKomokuKeisan.Item("KomokuCode")) _
                  And CInt(shoyokomoku.Item("S_SatsueNaibuCode")) Equals CInt(shoyoKomokuKeisan.Item("S_SatsueNaibuCode")) _
                  And CDate(shoyokomoku.Item("ShoyoSetteiLibUpdYMD")).ToString(cDateFormat) Equals CStr(shoyoKomokuKeisan.Item("ShoyoSetteiLibUpdYMD")) _
                   Into g1 = Group _
              From g2 In g1.DefaultIfEmpty()) _
        .ToList() _
        .ForEach(Sub(x)
                     '編集
                     If x.shoyokomoku.Item("S_KoumokuKeisanKbn") Is System.DBNull.Value Then
                         ' Only DBNull is overwritten, so a value set earlier is kept, and a row
                         ' repeated by several settings matches is changed just once.
                         x.shoyokomoku.Item("S_KoumokuKeisanKbn") = SOAKC.Tsuika
                     End If
                 End Sub)
        ' Commits the edits so later reads see them as current, unchanged values; this also
        ' commits any other pending changes already in calcShikyuData.
        calcShikyuData.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Uses the same joins as UpdateKoumokuKeisanKbn, but here the settings match is required and
    ''' the kind is overwritten even when already set. Example: a row with TaishoKingaku 5000 whose
    ''' employee, item code, S_SatsueNaibuCode and formatted date match a settings row for
    ''' tekiyoDate with KomokuCode equal to cTsukiKomokuCode becomes Tsuika. The same row with
    ''' TaishoKingaku 0, or with no matching settings row, is left as it was.
    ''' </summary>
    Private Sub UpdateKomokuSetteiShainShoyoShikyu(ByVal calcShikyuData As NkyShoyoCalcShikyuData.T_NkyShoyoCalcShikyuDataTable, _
                                       ByVal tekiyoDate As String, _
                                       ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                       ByVal shainShoyoShikyu As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuDataTable)
        'mod start 2010/01/18
        '一括処理で呼ばれるため
        '適用開始年月引数に追加
        'mod end 2010/01/18
        '金額項目
        '結合は結合条件を複数指定する-->無名型をキーにしないと無理
        Call (From shoyokomoku In calcShikyuData _
              Join kako In (From kakoRow In kakotsukiData _
                            Where kakoRow.JissanKoumokuName.StartsWith("基準額")) _
                   On CInt(shoyokomoku.Item("ShainNo")) Equals kako.ShainNo _
                  And CInt(shoyokomoku.Item("ShoyoRirekiNo")) Equals kako.ShoyoRirekiNo _
                  And CInt(shoyokomoku.Item("ShoyoCalcNo")) Equals kako.ShoyoCalcNo _
              Group Join shoyoKomokuSetteiShoyoShikyu In (From shainRow In shainShoyoShikyu _
                                                          Where shainRow.Item("ShoyoSetteiTekiyoKaishiYM").Equals(tekiyoDate)) _
                   On CInt(shoyokomoku.Item("ShainNo")) Equals CInt(shoyoKomokuSetteiShoyoShikyu.Item("ShainNo")) _
                  And CInt(shoyokomoku.Item("ShoyoKomokuCode")) Equals CInt(shoyoKomokuSetteiShoyoShikyu.Item("KomokuCode")) _
                  And CInt(shoyokomoku.Item("S_SatsueNaibuCode")) Equals CInt(shoyoKomokuSetteiShoyoShikyu.Item("S_SatsueNaibuCode")) _
                  And CDate(shoyokomoku.Item("ShoyoSetteiLibUpdYMD")).ToString(cDateFormat) Equals CStr(shoyoKomokuSetteiShoyoShikyu.Item("ShoyoSetteiLibUpdYMD")) _
                   Into g1 = Group _
              From g2 In g1.DefaultIfEmpty() _
              Where shoyokomoku.Item("TaishoKingaku") <> 0 _
                    AndAlso Not (g2 Is Nothing) _
                    AndAlso g2.Item("KomokuCode").Equals(cTsukiKomokuCode)) _
        .ToList() _
        .ForEach(Sub(x)
                     '編集
                     x.shoyokomoku.Item("S_KoumokuKeisanKbn") = SOAKC.Tsuika
                 End Sub)
        ' Commits the overwritten kinds before returning, together with any other pending changes
        ' in the table.
        calcShikyuData.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Unlike the employee-level version, the settings rows here are joined only on the formatted
    ''' update date and the item code, not on employee number. One settings row can therefore mark
    ''' the matching item for every employee. A row is marked only when TaishoKingaku is non-zero
    ''' and a matched row's S_ShoyoShikyuKoumokuKbn equals SOAHKSK.GensanKoumoku.
    ''' </summary>
    Private Sub UpdateKomokuSetteiGensanKomoku(ByVal calcShikyuData As NkyShoyoCalcShikyuData.T_NkyShoyoCalcShikyuDataTable, _
                                       ByVal tekiyoDate As String, _
                                       ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                       ByVal shoyoShikyuData As NkyShoyoShikyuData.M_NkyShoyoShikyuDataTable)
        '金額項目
        '結合は結合条件を複数指定する-->無名型をキーにしないと無理
        Call (From shoyokomoku In calcShikyuData _
              Join kako In (From kakoRow In kakotsukiData _
                            Where kakoRow.JissanKoumokuName.StartsWith("基準額")) _
                   On CInt(shoyokomoku.Item("ShainNo")) Equals kako.ShainNo _
                  And CInt(shoyokomoku.Item("ShoyoRirekiNo")) Equals kako.ShoyoRirekiNo _
                  And CInt(shoyokomoku.Item("ShoyoCalcNo")) Equals kako.ShoyoCalcNo _
              Group Join shoyoKomokuSetteiShoyoShikyu In (From shikyuRow In shoyoShikyuData _
                                                          Where shikyuRow.Item("ShoyoSetteiTekiyoKaishiYM").Equals(tekiyoDate)) _
                   On CDate(shoyokomoku.Item("ShoyoSetteiLibUpdYMD")).ToString(cDateFormat) Equals CStr(shoyoKomokuSetteiShoyoShikyu.Item("ShoyoSetteiLibUpdYMD")) _
                  And CInt(shoyokomoku.Item("ShoyoKomokuCode")) Equals CInt(shoyoKomokuSetteiShoyoShikyu.Item("KomokuCode")) _
                   Into g1 = Group _
              From g2 In g1.DefaultIfEmpty() _
              Where shoyokomoku.Item("TaishoKingaku") <> 0 _
                    AndAlso Not (g2 Is Nothing) _
                    AndAlso Equals(g2.Item("S_ShoyoShikyuKoumokuKbn"), SOAHKSK.GensanKoumoku)) _
        .ToList() _
        .ForEach(Sub(x)
                     '編集
                     x.shoyokomoku.Item("S_KoumokuKeisanKbn") = SOAKC.Tsuika
                 End Sub)
        ' Commits the edits, including any changes already pending in calcShikyuData, so callers
        ' see the new kinds as unchanged values.
        calcShikyuData.AcceptChanges()
    End Sub
#End Region

End Class
