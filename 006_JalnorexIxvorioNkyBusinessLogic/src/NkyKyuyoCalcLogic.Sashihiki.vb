' Sums the already calculated payment and other item values per key and lines the sums up against
' each calculated pay detail row. Two helper DataTables with the same four columns are filled by
' LINQ groupings that sum KoumokuSetteichi per Tsuki, Kai and KanriID, skipping rows where that
' value is null. Each detail row is then inner-joined to the withholding rows whose Kingaku is not
' null, matching on year-month, round and user. The joined rows are then left-joined, on
' year-month, round and the withholding row's KanriID, to the shikyu totals, the raw shikyu rows
' and the sonota totals.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "減額"

    ''' <summary>
    ''' 減額額、支給額の算出処理を行います。
    ''' </summary>
    ''' <param name="calcData">計算明細</param>
    ''' <param name="kakotsukiData">計算済み源泉徴収額データ</param>
    ''' <param name="calcShikyuData">計算済み支給データ</param>
    ''' <param name="calcSonotaData">計算済み その他</param>
    ''' <remarks>　</remarks>
    Private Sub UpdateSashihiki(ByVal calcData As Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                    ByVal kakotsukiData As Data.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                    ByVal calcShikyuData As Data.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                    ByVal calcSonotaData As Data.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaDataTable)

        '「計算済み支給」データを設定順にMAX行数のテーブルを作成する。
        Dim subShikyuData As New DataTable("subShikyuData")

        ' The three key columns are Integer because the later joins read them with Field(Of
        ' Integer); Field(Of Integer) fails on a stored DBNull, so a null key in the source data
        ' would surface there. KoumokuSetteichi is Decimal to hold the sums.
        With subShikyuData.Columns
            ' The grouping key has no user column, so rows from different users that share Tsuki,
            ' Kai and KanriID add into one total. For example, shikyu rows (4, 1, 10, 1000) and
            ' (4, 1, 10, 500) become a single row (4, 1, 10, 1500).
            .AddRange(New DataColumn() _
                     {New DataColumn("Tsuki", GetType(Integer)),
                      New DataColumn("Kai", GetType(Integer)),
                      New DataColumn("KanriID", GetType(Integer)),
                      New DataColumn("KoumokuSetteichi", GetType(Decimal))})
        End With

        ' 支給データの抽出
        Dim shikyuQuery = From row In calcShikyuData _
                            Where Not row.IsNull("KoumokuSetteichi") _
                            Group By Tsuki = row("Tsuki"),
                                     Kai = row("Kai"),
                                     KanriID = row("KanriID") Into KoumokuSetteichiGroup = Group _
                            Select Tsuki, Kai, KanriID,
                                   KoumokuSetteichi = KoumokuSetteichiGroup.Sum(Function(r) r.Field(Of Decimal)("KoumokuSetteichi"))

        ' 設定順にMAX行数表を作成する
        shikyuQuery.ToList.ForEach(Sub(row)
                                       ' 要素を設定する（DataRowに型が無いのでいったんオブジェクト）
                                       Dim newRow As Object = subShikyuData.NewRow()

                                       ' 年月回はとりだし、管理IDの列を取り出し、その計算値を設定する。
                                       newRow("Tsuki") = row.Tsuki
                                       ' The keys come from the group as Object values taken with
                                       ' row("..."), and the Integer column converts them on
                                       ' assignment.
                                       newRow("Kai") = row.Kai
                                       newRow("KanriID") = row.KanriID
                                       newRow("KoumokuSetteichi") = row.KoumokuSetteichi

                                       ' Each grouped key becomes exactly one row, so every key
                                       ' appears at most once in the table. The later group joins
                                       ' therefore match zero or one total per detail row, and
                                       ' DefaultIfEmpty yields Nothing when there is no match.
                                       subShikyuData.Rows.Add(newRow)
                                   End Sub)

        ' 支給用設定順テーブルは利用者は省いてコピーする
        Dim subSonotaData As DataTable = subShikyuData.Clone()

        ' Clone copies the schema and the table name but no rows, so the copy starts empty and
        ' still carries the name "subShikyuData" until it is renamed here.
        subSonotaData.TableName = "subSonotaData"

        ' 「その他」の抽出
        Dim sonotaQuery = From row In calcSonotaData _
                            Where Not row.IsNull("KoumokuSetteichi") _
                            Group By Tsuki = row("Tsuki"),
                                     Kai = row("Kai"),
                                     KanriID = row("KanriID") Into KoumokuSetteichiGroup = Group _
                            Select Tsuki, Kai, KanriID,
                                   KoumokuSetteichi = KoumokuSetteichiGroup.Sum(Function(r) r.Field(Of Decimal)("KoumokuSetteichi"))

        ' 設定順にMAX行数表を作成する
        sonotaQuery.ToList.ForEach(Sub(row)
                                       ' 要素を設定する（DataRowに型が無いのでいったんオブジェクト）
                                       Dim newRow As Object = subSonotaData.NewRow()

                                       ' 年月回はとりだし、管理IDの列を取り出し、その計算値を設定する。
                                       newRow("Tsuki") = row.Tsuki
                                       ' This fills the sonota table the same way as the shikyu
                                       ' table above, from calcSonotaData. Null KoumokuSetteichi
                                       ' rows are again left out before summing.
                                       newRow("Kai") = row.Kai
                                       newRow("KanriID") = row.KanriID
                                       newRow("KoumokuSetteichi") = row.KoumokuSetteichi

                                       ' A KanriID that has only sonota values gets a row here but
                                       ' none in subShikyuData. The joined result then holds
                                       ' Nothing for hanteiShikyu while hanteiSonota is set.
                                       subSonotaData.Rows.Add(newRow)
                                   End Sub)

        ' 計算明細と設定順テーブルを結合する
        Dim loopingQuery = From meisai In calcData.AsEnumerable() _
                           Join kakotsuki In kakotsukiData.AsEnumerable().Where(Function(row) Not row.IsKingakuNull) _
                           On meisai.NendoTsuki Equals kakotsuki.CalcNendoTsuki _
                           And meisai.Kai Equals kakotsuki.Kai _
                           And meisai.UserID Equals kakotsuki.UserID _
                           Group Join calcHanteiShikyu In subShikyuData.AsEnumerable() _
                           On meisai.NendoTsuki Equals calcHanteiShikyu.Field(Of Integer)("Tsuki") _
                           And meisai.Kai Equals calcHanteiShikyu.Field(Of Integer)("Kai") _
                           And kakotsuki.KanriID Equals calcHanteiShikyu.Field(Of Integer)("KanriID") _
                           Into calcHanteiShikyuGroup = Group _
                           From hanteiShikyu In calcHanteiShikyuGroup.DefaultIfEmpty() _
                           Group Join calcKyuyoShikyu In calcShikyuData.AsEnumerable().Where(Function(row) Not row.IsNull("KoumokuSetteichi")) _
                           On meisai.NendoTsuki Equals calcKyuyoShikyu.Field(Of Integer)("Tsuki") _
                           And meisai.Kai Equals calcKyuyoShikyu.Field(Of Integer)("Kai") _
                           And kakotsuki.KanriID Equals calcKyuyoShikyu.Field(Of Integer)("KanriID") _
                           Into calcKyuyoShikyuKoumokuGroup = Group _
                           From kyuyoShikyu In calcKyuyoShikyuKoumokuGroup.DefaultIfEmpty() _
                           Group Join calcHanteiSonota In subSonotaData.AsEnumerable() _
                           On meisai.NendoTsuki Equals calcHanteiSonota.Field(Of Integer)("Tsuki") _
                           And meisai.Kai Equals calcHanteiSonota.Field(Of Integer)("Kai") _
                           And kakotsuki.KanriID Equals calcHanteiSonota.Field(Of Integer)("KanriID") _
                           Into calcHanteiSonotaGroup = Group _
                           From hanteiSonota In calcHanteiSonotaGroup.DefaultIfEmpty()

        ' 実行時
        loopingQuery.ToList.ForEach(Sub(row)

                                    End Sub)

    End Sub

#End Region

End Class
