' Recalculates the income-levy amount (ShotokuWariKingaku) on rows of the tax calculation table
' for the collection period, and updates those rows in place. A first grouped query records, for
' each KanriId, the smallest SubKazeiShotokuMinGyoId that matches a withholding table row already
' in effect on tekiyoDate. A second query then picks calculation rows whose period is flagged in
' kakotsukiData and whose sub row ID matches neither that list nor any withholding row in effect.
' Each picked row takes its amount from a matching shoyoCalcData row, or has it derived from the
' expected taxable amount. The amount is written only when it differs, and all changes are
' committed at the end.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "所得税額計算（徴収期間） : 大分類１ ： 所得割額"

    ''' <summary>
    ''' 所得税額計算（徴収期間） : 大分類１ : 所得割額 : 合計所得金額 
    ''' </summary>
    ''' <param name="zeiCalcData">所得計算データ</param>
    ''' <param name="tekiyoDate">適用年</param>
    ''' <param name="kakotsukiData">過去月期判定データ</param>
    ''' <param name="shoyoCalcData">所得計算額情報データ</param>
    Private Sub UpdateShotokuZeiOtsu(ByVal zeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable _
                              , ByVal tekiyoDate As String _
                              , ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable _
                              , ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable _
                              , ByVal gensenOtsurannData As NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranDataTable)

        '【抽出条件】
        ' （なし）
        '【集計項目】
        ' （なし）
        '【集約キー】
        ' 管理ID
        '****************************************************************************
        'ワークテーブル定義
        '****************************************************************************
        Dim workTable As New DataTable("subMinGyoIDData")

        ' The work table holds one row per KanriId with that KanriId's smallest matching sub row
        ' ID; the second query matches it on MinGyoID alone, regardless of KanriId.
        With workTable.Columns
            .AddRange(New DataColumn() {New DataColumn("KanriID", GetType(Integer)) _
                                        , New DataColumn("MinGyoID", GetType(Integer))})
        End With

        '****************************************************************************
        '条件に該当する所得計算データ内の０比例分計算最下位明細行ID を取得
        '****************************************************************************
        Dim minGyoIDList = From zeiCalcRow In zeiCalcData _
                            Join gensenOtsurannRow In gensenOtsurannData.AsEnumerable().Where(Function(data) DirectCast(data, NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranRow).TekiyoKaishiDate.CompareTo(tekiyoDate) <= 0) _
                                On (zeiCalcRow.SubKazeiShotokuMinGyoId > 0) Equals (CInt(gensenOtsurannRow.Item(NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranDataTable.MINGYO_ID_COLUMN)) > 0) _
                            Where zeiCalcRow.SubKazeiShotokuMinGyoId = CInt(gensenOtsurannRow.Item(NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranDataTable.MINGYO_ID_COLUMN)) _
                            Group By zeiCalcRow.KanriId Into Group _
                            Select KanriId, MinGyoID = Group.Min(Function(row) row.zeiCalcRow.SubKazeiShotokuMinGyoId)

        ' The query pairs rows on the sign of both IDs and then requires equal IDs, so only exact
        ' matches survive, and only against withholding rows whose TekiyoKaishiDate string sorts
        ' at or before tekiyoDate. For example, sub IDs 7 and 3 under KanriId 10, both present
        ' there, give the work row (10, 3).
        minGyoIDList.ToList.ForEach(Sub(data) workTable.Rows.Add(data.KanriId, data.MinGyoID))
        ' Marks the added rows as Unchanged before the second query reads the work table.
        workTable.AcceptChanges()

        '****************************************************************************
        '条件に該当する所得計算データ内の所得割額＿合計所得金額情報行を取得
        '****************************************************************************
        Dim zeiShotokuData = From zeiCalcRow In zeiCalcData _
                            Join kakotsukiRow In kakotsukiData.AsEnumerable().Where(Function(data) data.TaishoZenkiKanni <> 0 OrElse data.TaishoKokikanni <> 0) _
                                On New With {Key .KanriId = zeiCalcRow.KanriId _
                                            , Key .NkyShoyoKibetsuId = zeiCalcRow.NkyShoyoKibetsuId _
                                            , Key .ShiharaiKikan = zeiCalcRow.ShiharaiKikan} _
                                    Equals New With {Key .KanriId = kakotsukiRow.KanriId _
                                                    , Key .NkyShoyoKibetsuId = kakotsukiRow.NkyshoyoKibetsuId _
                                                    , Key .ShiharaiKikan = kakotsukiRow.ShiharaiKikan} _
                            Group Join shoyoCalcRow In shoyoCalcData _
                                On New With {Key .KanriId = zeiCalcRow.KanriId _
                                            , Key .NkyShoyoKibetsuId = kakotsukiRow.NkyshoyoKibetsuId _
                                            , Key .ZenkiKazeiFlg = 0} _
                                    Equals New With {Key .KanriId = shoyoCalcRow.KanriId _
                                                    , Key .NkyShoyoKibetsuId = shoyoCalcRow.NkyshoyoKibetsuId _
                                                    , Key .ZenkiKazeiFlg = shoyoCalcRow.ZenkiKazeiFlg} _
                                Into joinShotokuRow = Group _
                            From shotokuRow In joinShotokuRow.DefaultIfEmpty _
                            Group Join workRow In workTable.AsEnumerable() _
                                On zeiCalcRow.SubKazeiShotokuMinGyoId Equals CInt(workRow.Item("MinGyoID")) _
                                Into joinSubMinGyoRow = Group _
                            From subMinGyoRow In joinSubMinGyoRow.DefaultIfEmpty _
                            Group Join otsuranRow In gensenOtsurannData.AsEnumerable().Where(Function(data) DirectCast(data, NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranRow).TekiyoKaishiDate.CompareTo(tekiyoDate) <= 0) _
                                On zeiCalcRow.SubKazeiShotokuMinGyoId Equals CInt(otsuranRow.Item(NkyShoyoGensenOtsuranData.M_NkyShoyoGensenOtsuranDataTable.MINGYO_ID_COLUMN)) _
                                Into joinGensenOtsurannRow = Group _
                            From gensenOtsurannRow In joinGensenOtsurannRow.DefaultIfEmpty _
                            Where subMinGyoRow Is Nothing AndAlso gensenOtsurannRow Is Nothing

        ' The query runs once here before any row is edited. It keeps only periods where
        ' TaishoZenkiKanni or TaishoKokikanni is nonzero, looks up shoyoCalcData rows with
        ' ZenkiKazeiFlg 0 for the same KanriId and period, and drops rows whose sub ID appears in
        ' the work table or among the withholding rows in effect. Several matching shoyoCalcData
        ' rows produce several entries for one calculation row, and the last entry processed sets
        ' the amount.
        zeiShotokuData.ToList.ForEach(Sub(data)
                                          ' 所得割額の金額を取得
                                          Dim shotokuKin As Decimal
                                          ' A null shotokuRow means no shoyoCalcData row exists
                                          ' for this KanriId and period with ZenkiKazeiFlg 0.
                                          If data.shotokuRow Is Nothing Then
                                              ' In that case the amount is derived from the
                                              ' expected taxable amount by the shared helper.
                                              shotokuKin = CNkyShoyoCalcCommon.GetShotokuWariKingaku(data.zeiCalcRow.ShotokuMikomiKazeiKin)
                                          Else
                                              ' Otherwise the amount already held on the matching
                                              ' shoyoCalcData row is taken as is.
                                              shotokuKin = data.shotokuRow.ShotokuWariKingaku
                                          End If
                                          '所得割額の金額が異なれば登録
                                          If shotokuKin <> data.zeiCalcRow.ShotokuWariKingaku Then
                                              ' Because of the comparison above, rows with an
                                              ' equal amount (for example 1200 against 1200) are
                                              ' never edited. Only rows whose amount differs go
                                              ' through this edit block.
                                              data.zeiCalcRow.BeginEdit()
                                              data.zeiCalcRow.ShotokuWariKingaku = shotokuKin
                                              data.zeiCalcRow.EndEdit()
                                          End If
                                      End Sub)

        ' Commits every pending change in the table, so updated rows become Unchanged and callers
        ' cannot tell from RowState which rows this method altered.
        zeiCalcData.AcceptChanges()
        ' Drops the local reference to the work table once both queries are done with it.
        workTable = Nothing

    End Sub

#End Region

End Class
