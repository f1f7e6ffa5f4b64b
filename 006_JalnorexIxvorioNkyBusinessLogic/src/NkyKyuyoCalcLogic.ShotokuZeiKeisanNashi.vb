' Computes the row-3 special deduction amount of the withholding tax table for aggregated payroll
' rows, and recalculates payroll deductions for tax-calculation rows that have no matching
' employee deduction row. UpdateTokureiKeisan3 works in two passes. It first collects into a
' temporary table the management IDs whose retroactive aggregated rows have uncleared row-3 data
' for their target month. It then calculates KojoKingaku3 for the other rows, passing parameters
' to CalcTokurei through a dictionary and reading the result back from it.
' UpdateShotokuZeiKeisanNashi hands each unmatched combination to the payroll deduction dataset.
' Neither method returns a value, so results go into the passed rows or through the called
' methods.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region " private メソッド "

    ''' <summary>
    ''' 電算機特例集計の特例３での更新。
    ''' </summary>
    ''' <param name="densankiTokureiCalcData">電算機特例集計データ。</param>
    ''' <param name="tekiyoDate">適用終了年月日。</param>
    ''' <param name="kakotsukiData">計算対処年月データ。</param>
    ''' <param name="gensenTokurei3Data">源泉徴収税額表行３特例データ。</param>
    ''' <remarks></remarks>
    Private Sub UpdateTokureiKeisan3(ByVal densankiTokureiCalcData As CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcDataTable,
                                     ByVal tekiyoDate As String,
                                     ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                                     ByVal gensenTokurei3Data As NkyKyuyoGensenTokurei3Data.M_NkyKyuyoGensenTokurei3DataTable)

        ' Temporary exclusion table that exists only for this call. The first query fills it
        ' completely before the second query left-joins against it.
        Dim dtGensenTokureiFormula As New DataTable

        ' Only KanriID is read back, by the exclusion join. GyoID is always 3 in this method.
        dtGensenTokureiFormula.Columns.Add("KanriID", GetType(Integer))
        dtGensenTokureiFormula.Columns.Add("GyoID", GetType(Integer))

        '' 遡及対象の管理ＩＤを抽出する。
        Call (From densanki In densankiTokureiCalcData _
         Join tokurei3 In gensenTokurei3Data.AsEnumerable.Where( _
                  Function(dr As DataRow) dr.Field(Of String)(NkyCalculateKeys.Key.ClearKbn) = ClearKbns.Uncleared) _
             On {UpdateKbns.RetroactiveChanged, UpdateKbns.RetroactivePaymentChanged}.Contains(densanki.UpdateKbn) Equals Not tokurei3.IsNull(NkyCalculateKeys.Key.KanriID) _
         Where tokurei3.Field(Of Integer)(NkyCalculateKeys.Key.KanriID) = densanki.KanriID AndAlso _
               tokurei3.Field(Of Integer)(NkyCalculateKeys.Key.TaishoNen) = densanki.KyuyoTaishoNen AndAlso _
               tokurei3.Field(Of Integer)(NkyCalculateKeys.Key.TaishoTsuki) = densanki.KyuyoTaishoTsuki _
         Group By kanriID = densanki.KanriID Into grp = Group _
         Select kanriID, gyoID = 3).ToList.ForEach( _
             Sub(formula)
                 ' The join key compares two Booleans: whether the aggregated row's update kind is
                 ' one of the two retroactive kinds, against whether the row-3 row has a KanriID.
                 ' The Where clause then requires equal ID, year and month. Group By keeps each
                 ' management ID once, so the later left join gives each aggregated row one
                 ' formulaRow or Nothing and never duplicates it.
                 dtGensenTokureiFormula.Rows.Add(formula.kanriID, formula.gyoID)
             End Sub)

        '' 電算機特例集計データと計算対処年月データとを結合し、特例計算（３）の対象を選出する。
        Call (From densanki In densankiTokureiCalcData _
         Join kyuyoHantei In kakotsukiData.AsEnumerable.Where( _
                  Function(hantei As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow) _
                      hantei.IsShiharaibiNull = False AndAlso _
                      Not (hantei.KyuyoShikyuKbn = KyuyoShikyuKbns.Trial Or _
                           hantei.KyuyoShikyuKbn = KyuyoShikyuKbns.TrialDaikyu)) _
             On densanki.KanriID Equals kyuyoHantei.KanriID And _
                densanki.KyuyoTaishoNen Equals kyuyoHantei.ShoriNen And _
                densanki.KyuyoTaishoTsuki Equals kyuyoHantei.ShoriTsuki _
         Group Join formula In dtGensenTokureiFormula.AsEnumerable _
             On densanki.KanriID Equals formula.Field(Of Integer)("KanriID") Into formulaRows = Group _
         From formulaRow In formulaRows.DefaultIfEmpty _
         Group Join tokurei In gensenTokurei3Data.AsEnumerable.Where( _
                  Function(dr As DataRow) dr.Field(Of String)(NkyCalculateKeys.Key.ClearKbn) = ClearKbns.Uncleared) _
             On densanki.KanriID Equals tokurei.Field(Of Integer)(NkyCalculateKeys.Key.KanriID) And _
                densanki.KyuyoTaishoNen Equals tokurei.Field(Of Integer)(NkyCalculateKeys.Key.TaishoNen) And _
                densanki.KyuyoTaishoTsuki Equals tokurei.Field(Of Integer)(NkyCalculateKeys.Key.TaishoTsuki) Into tokurei3Rows = Group _
         From tokurei3 In tokurei3Rows).ToList.ForEach( _
                 Sub(data)
                     '' 遡及対象の管理ＩＤは対象外とする。
                     If data.formulaRow IsNot Nothing Then
                         ' Exclusion is by management ID alone, not by month. If KanriID 10 is
                         ' retroactive with uncleared row-3 data in one month, every aggregated
                         ' row of KanriID 10 is skipped here, and its KojoKingaku3 is left as it
                         ' was. Return only ends the handling of this element.
                         Return
                     End If

                     '' 電算機特例集計データを取得する。（該非特定）
                     Dim inX_Data As CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcRow = data.densanki
                     '' 給与計算判定データを取得する。
                     Dim inY_Data As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow = data.kyuyoHantei
                     '' 源泉徴収税額表行３特例データを取得する。
                     Dim inA_Data As DataRow = data.tokurei3

                     '' 特例計算（３）を行う。
                     Dim dicParam As New Dictionary(Of String, Object)
                     ' The tokurei3 join has no DefaultIfEmpty, so aggregated rows with no
                     ' uncleared row 3 data never reach this point. That join matches on KanriID,
                     ' year and month, so each aggregated row is calculated only from the
                     ' uncleared row 3 data of its own target month.
                     dicParam.Add(TokureiKeisanKeys.Key.HI_KANRI_ID, inA_Data.Field(Of Integer)(NkyCalculateKeys.Key. _
                                                                                                   KanriID))
                     ' The row number is fixed at 3, the same value recorded as GyoID in the
                     ' exclusion table.
                     dicParam.Add(TokureiKeisanKeys.Key.HI_GYO_ID, 3)
                     ' The deduction target year and month come from the row-3 data, not from the
                     ' payroll target year and month used as join keys, so the two may differ.
                     dicParam.Add(TokureiKeisanKeys.Key.HI_KOJO_TAISHO_NEN, inA_Data.Field(Of Integer) _
                                                                                (NkyCalculateKeys.Key.KojoTaishoNen))
                     dicParam.Add(TokureiKeisanKeys.Key.HI_KOJO_TAISHO_TSUKI, inA_Data.Field(Of Integer) _
                                                                                  (NkyCalculateKeys.Key.KojoTaishoTsuki))
                     ' Field(Of Integer) requires SeisankiID to hold a value on every matched
                     ' row-3 row. The date basis is passed on as a string.
                     dicParam.Add(TokureiKeisanKeys.Key.HI_SEISANKI_ID, inA_Data.Field(Of Integer) _
                                                                            (NkyCalculateKeys.Key.SeisankiID))
                     dicParam.Add(TokureiKeisanKeys.Key.HI_KOJO_DATE_KIJUN, inA_Data.Field(Of String) _
                                                                                (NkyCalculateKeys.Key.KojoDateKijun))
                     dicParam.Add(TokureiKeisanKeys.Key.KYUYO_GENGAKU_GAKU, Nothing)       '' minus の場合は nothing を設定

                     '' 増分計算の場合は計算式を取得して計算式のデータを作成する、そうじゃ無い場合は計算式を
                     '' そのままセットする。
                     If inY_Data.IsShihenGensenTokurei3KeisankiNull OrElse _
                         String.IsNullOrEmpty(inY_Data.ShihenGensenTokurei3Keisanki) Then
                         '' 計算式ＩＤを取得する。
                         Dim keisanShikiID As Integer = inY_Data.KyuyoGensenTokurei3KeisanshikiID

                         '' 計算式を取得する。
                         Dim keisanshiki As String = Me.GetKeisanshiki(keisanShikiID)

                         '' 計算式を設定する。
                         dicParam.Add(TokureiKeisanKeys.Key.KEISANSHIKI, keisanshiki)
                     Else
                         '' 計算式を設定する。
                         dicParam.Add(TokureiKeisanKeys.Key.KEISANSHIKI, inY_Data.ShihenGensenTokurei3Keisanki)
                     End If
                     ' The formula text sent in is one of two things. If
                     ' ShihenGensenTokurei3Keisanki is null or empty, the text is looked up
                     ' through GetKeisanshiki by KyuyoGensenTokurei3KeisanshikiID; otherwise that
                     ' stored text is used as is. CalcTokurei gets the same dictionary, and the
                     ' next line reads KEISANKEKKA from it. If several uncleared row-3 rows match
                     ' one aggregated row, each is calculated in turn and the last result stays in
                     ' KojoKingaku3.
                     Me.CalcTokurei(dicParam, tekiyoDate)

                     '' 計算結果を取得する。
                     inX_Data.KojoKingaku3 = dicParam(TokureiKeisanKeys.Key.KEISANKEKKA)
                 End Sub)

    End Sub

    ''' <summary>
    ''' 所得税税額計算数なし区分の更新。
    ''' </summary>
    ''' <param name="calcKojoData">計算控除集計データ。</param>
    ''' <param name="kakotsukiData">計算対処年月データ。</param>
    ''' <param name="zeiCalcData">給与税額計算データ。</param>
    ''' <param name="shainKojoData">社員給与控除データ。</param>
    ''' <remarks></remarks>
    Private Sub UpdateShotokuZeiKeisanNashi(ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable, _
                                            ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                            ByVal zeiCalcData As CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcDataTable, _
                                            ByVal shainKojoData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoDataTable)

        '' 計算控除集計データと計算対処年月データとを比較し、計算対象となる控除データを選出する｡
        Call (From calcKojo In calcKojoData _
         Join kyuyoHantei In kakotsukiData.AsEnumerable.Where( _
                  Function(hantei As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow) hantei.IsShiharaibiNull = False) _
             On calcKojo.Field(Of Integer)(NkyCalculateKeys.Key.KanriID) Equals kyuyoHantei.KanriID And _
                calcKojo.Field(Of Integer)(NkyCalculateKeys.Key.TaishoNen) Equals kyuyoHantei.ShoriNen And _
                calcKojo.Field(Of Integer)(NkyCalculateKeys.Key.TaishoTsuki) Equals kyuyoHantei.ShoriTsuki _
         Join zeiCalc In zeiCalcData.AsEnumerable.Where( _
                  Function(zei As CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcRow) zei.IsSeisankiIDNull = False) _
             On calcKojo.Field(Of Integer)(NkyCalculateKeys.Key.KanriID) Equals zeiCalc.KanriID And _
                calcKojo.Field(Of Integer)(NkyCalculateKeys.Key.SeisanKikanKbn) Equals zeiCalc.SeisanKikanKbn And _
                calcKojo.Field(Of Integer)(NkyCalculateKeys.Key.KojoID) Equals zeiCalc.KojoID _
         Group Join shainKojo In shainKojoData.AsEnumerable.Where( _
                  Function(kojo As DataRow) Not kojo.IsNull(NkyCalculateKeys.Key.KojoID)) _
             On zeiCalc.KanriID Equals shainKojo.Field(Of Integer)(NkyCalculateKeys.Key.KanriID) And _
                zeiCalc.SeisanKikanKbn Equals shainKojo.Field(Of Integer)(NkyCalculateKeys.Key.SeisanKikanKbn) And _
                zeiCalc.KojoID Equals shainKojo.Field(Of Integer)(NkyCalculateKeys.Key.KojoID) Into shainKojoRows = Group _
         From shainKojoRow In shainKojoRows.DefaultIfEmpty _
         Where shainKojoRow Is Nothing).ToList.ForEach( _
                              Sub(data)
                                  '' 給与控除データを読み込む。
                                  Dim kyuyoKojoDS As New NkyKyuyoKojoLogic.NkyKyuyoKojoDataSet
                                  ' A row arrives here only under these conditions: its target
                                  ' month has a payment date, its tax row has a SeisankiID, and no
                                  ' employee deduction row with a KojoID matches on KanriID,
                                  ' settlement period kind and deduction ID. Unlike
                                  ' UpdateTokureiKeisan3, trial payroll kinds are not filtered out
                                  ' here. A fresh dataset is built for each combination, so
                                  ' nothing carries over between calls. A deduction total that
                                  ' matches several hantei or tax rows causes one call per pair.
                                  kyuyoKojoDS.CalcKyuyoKojoAll( _
                                      data.kyuyoHantei, data.zeiCalc, Nothing, Nothing, _
                                      data.zeiCalc.SeisankiID)
                              End Sub)
    End Sub

#End Region


End Class
