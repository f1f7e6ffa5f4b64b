Option Explicit On

Option Strict On

Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcKojoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcSonotaData

Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 所得計算データ_控除項目　を更新する。
    ''' </summary>
    ''' <param name="shoyoCalcData">所得計算データテーブル</param>
    ''' <param name="kakotsukiData">過去月データテーブル</param>
    ''' <param name="shoyoCalcKojoData">所得計算データ_控除項目</param>
    ''' <remarks></remarks>
    Private Sub UpdateKojoGokei(ByVal shoyoCalcData As T_NkyShoyoCalcDataTable, ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable, ByVal shoyoCalcKojoData As T_NkyShoyoCalcKojoDataTable)

        ' Holds one row per distinct Tsuki/Kai/KanriID key, with the deduction items'
        ' KoumokuSetteichi values summed for that key. The join below reads these rows through
        ' shoyoCalcKojoData's column names, so the names given here must stay equal to them.
        Dim subShoyoCalcKojoData As New DataTable("Sub1")
        With subShoyoCalcKojoData.Columns
            .AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(Integer)), New DataColumn("Kai", GetType(Integer)), New DataColumn("KanriID", GetType(Integer)), New DataColumn("KoumokuSetteichi", GetType(Decimal))})
        End With

        ' 月、回、管理ID の順で集計処理を行ない、SubTableに格納する
        Call (From rKojoData As DataRow In shoyoCalcKojoData
            Group rKojoData By Tsuki = CType(rKojoData(shoyoCalcKojoData.ColTsukiColumn.ColumnName), Integer),
                               Kai = CType(rKojoData(shoyoCalcKojoData.ColKaiColumn.ColumnName), Integer),
                               KanriID = CType(rKojoData(shoyoCalcKojoData.ColKanriIDColumn.ColumnName), Integer)
                               Into gyKey = Group
            Select Tsuki,
                   Kai,
                   KanriID,
                   KoumokuSetteichi = gyKey.Sum(Function(gy) CType(gy(shoyoCalcKojoData.ColKoumokuSetteichiColumn.ColumnName), Decimal))).ToList.ForEach(
                   Function(rcd)

                       ' Each grouped key becomes one row, so the later group join finds at most
                       ' one deduction total per calculation row. The returned value is not used
                       ' by ForEach.
                       subShoyoCalcKojoData.Rows.Add(rcd.Tsuki, rcd.Kai, rcd.KanriID, rcd.KoumokuSetteichi)

                       Return (rcd)

                   End Function)

        ' 所得データテーブル、過去月データテーブルを結合して集計処理を行ない、必要項目に値設定する
        Call (From rShoyoData As T_NkyShoyoCalcRow In shoyoCalcData
             Join rHanteiData As C_NkyShoyoCalcHanteiRow In kakotsukiData.Where(Function(row) row.FlgKeisanKekka = ShoyoCarcFlgKeisanKekka.Keisan)
         On New With {Key .Tsuki = CType(rShoyoData(shoyoCalcData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rShoyoData(shoyoCalcData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rShoyoData(shoyoCalcData.ColKanriIDColumn.ColumnName), Integer)} Equals
            ' Inner join: a calculation row goes on only if a hantei row with the same key has
            ' FlgKeisanKekka equal to Keisan. Other rows keep their KojoKingaku unchanged. If
            ' several such hantei rows share a key, the row is processed once for each of them.
            New With {Key .Tsuki = CType(rHanteiData(kakotsukiData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rHanteiData(kakotsukiData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rHanteiData(kakotsukiData.ColKanriIDColumn.ColumnName), Integer)}
         Group Join rKojoData As DataRow In subShoyoCalcKojoData
         On New With {Key .Tsuki = CType(rShoyoData(shoyoCalcData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rShoyoData(shoyoCalcData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rShoyoData(shoyoCalcData.ColKanriIDColumn.ColumnName), Integer)} Equals
            ' The group join followed by From over gyJoin acts as an inner join. A calculation row
            ' with no deduction items in the subtable yields no result and is left as it was.
            New With {Key .Tsuki = CType(rKojoData(shoyoCalcKojoData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rKojoData(shoyoCalcKojoData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rKojoData(shoyoCalcKojoData.ColKanriIDColumn.ColumnName), Integer)}
         Into gyJoin = Group
         From rKojoSoData In gyJoin).ToList.ForEach(
            Sub(rcd)

                Dim rShoyoData As T_NkyShoyoCalcRow = rcd.rShoyoData
                Dim rHanteiData As C_NkyShoyoCalcHanteiRow = rcd.rHanteiData
                Dim panKojoKingaku As Decimal
                ' The hantei row's scale is applied as a percentage in the formula below.
                Dim vPanSanshutsuScale As Integer

                ' 旧方式での控除額
                Dim kojoKingaku As Decimal = CType(rShoyoData(shoyoCalcData.ColKojoKingakuColumn.ColumnName), Decimal)

                ' Read from the matched hantei row, so each calculation row uses the scale of its
                ' own month, round and ID.
                vPanSanshutsuScale = CType(rHanteiData(kakotsukiData.ColPanSanshutsuScaleColumn.ColumnName), Integer)

                ' The formula is summed setteichi × (base amount × scale) ÷ 100 ÷ 12. For example,
                ' setteichi 5, base 1,200,000 and scale 50 give 5 × 60,000,000 ÷ 100 ÷ 12 =
                ' 250,000.
                panKojoKingaku = CType((CType(rcd.rKojoSoData(shoyoCalcKojoData.ColKoumokuSetteichiColumn.ColumnName), Decimal) * (CType(rHanteiData(kakotsukiData.ColSanteiKingakuHihannoKojogakuColumn.ColumnName), Decimal) * vPanSanshutsuScale) / 100) / 12, Decimal)

                ' 計算結果を算出情報に抽出する
                rShoyoData.Item(shoyoCalcData.ColKojoKingakuColumn.ColumnName) = Decimal.Round(panKojoKingaku - kojoKingaku, 0, MidpointRounding.AwayFromZero)

                ' Leaves only the lambda for this row; the loop goes on to the next joined row.
                Exit Sub

            End Sub)

        ' Marks every edited row as Unchanged and drops its original values. Code that looks for
        ' changed rows by RowState will not see these edits afterwards.
        shoyoCalcData.AcceptChanges()

        Exit Sub

    End Sub

    ''' <summary>
    ''' 所得計算データの差引所得額の項目を更新する
    ''' </summary>
    ''' <param name="shoyoCalcData">所得計算データテーブル</param>
    ''' <param name="kakotsukiData">過去月データテーブル</param>
    ''' <remarks></remarks>
    Private Sub UpdateKojoSoKei(ByVal shoyoCalcData As T_NkyShoyoCalcDataTable, ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable)

        ' 所得データテーブル、過去月データテーブルを結合して集計処理を行ない、必要項目に値設定する
        Call (From rShoyoData As T_NkyShoyoCalcRow In shoyoCalcData
              Join rHanteiData As C_NkyShoyoCalcHanteiRow In kakotsukiData.Where(Function(row) row.FlgKeisanKekka = ShoyoCarcFlgKeisanKekka.Keisan)
          On New With {Key .Tsuki = rShoyoData.Tsuki, Key .Kai = rShoyoData.Kai, Key .KanriID = rShoyoData.KanriID} Equals
                         ' Same key and Keisan filter as the other updates, here using the typed
                         ' properties. KojoKingaku is added rather than subtracted because it
                         ' holds the signed difference written by UpdateKojoGokei. Values are read
                         ' as they stand when this runs, so changes from UpdateKojoGokei and
                         ' UpdateSashihiki count only if those methods ran first. CType from
                         ' Decimal to Integer rounds halves to even, so 259,999.5 becomes 260,000,
                         ' and a sum outside the Integer range throws OverflowException.
                         New With {Key .Tsuki = rHanteiData.Tsuki, Key .Kai = rHanteiData.Kai, Key .KanriID = rHanteiData.KanriID}).ToList.ForEach(
        Sub(rcd)

            ' 控除額を差し引き値にして情報に格納する
            rcd.rShoyoData.SashihikiShotokugaku = CType(rcd.rShoyoData.ShikyuKingaku + rcd.rShoyoData.SonotaShunyugaku + rcd.rShoyoData.KojoKingaku, Integer)

            ' Ends only this row's lambda, not UpdateKojoSoKei.
            Exit Sub

        End Sub)

        ' Commits the new SashihikiShotokugaku values by resetting every row's state to Unchanged.
        shoyoCalcData.AcceptChanges()

        Exit Sub

    End Sub

    ''' <summary>
    ''' 支給データ_支給項目　 更新処理
    ''' </summary>
    ''' <param name="shoyoCalcData">所得計算データテーブル　　</param>
    ''' <param name="kakotsukiData">過去月データテーブル　　　</param>
    ''' <param name="shoyoCalcShikyuData">所得計算データ_支給項目　　</param>
    ''' <param name="shoyoCalcSonotaData">所得計算データ_その他項目　　　</param>
    ''' <remarks></remarks>
    Private Sub UpdateSashihiki(ByVal shoyoCalcData As T_NkyShoyoCalcDataTable, ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable, ByVal shoyoCalcShikyuData As T_NkyShoyoCalcShikyuDataTable, ByVal shoyoCalcSonotaData As T_NkyShoyoCalcSonotaDataTable)

        ' Holds one row per key with the payment items' KoumokuSetteichi summed. It has the same
        ' layout as the deduction subtable in UpdateKojoGokei.
        Dim subShikyuData As New DataTable("subShikyuData")
        With subShikyuData.Columns
            ' The Decimal column keeps the summed setteichi exact until it is added to
            ' ShikyuKingaku.
            .AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(Integer)), New DataColumn("Kai", GetType(Integer)), New DataColumn("KanriID", GetType(Integer)), New DataColumn("KoumokuSetteichi", GetType(Decimal))})
        End With

        ' 月、回、管理ID の順で集計処理を行ない、SubTableに格納する
        Call (From rShikyuData As DataRow In shoyoCalcShikyuData
            Group rShikyuData By Tsuki = CType(rShikyuData(shoyoCalcShikyuData.ColTsukiColumn.ColumnName), Integer),
                                 Kai = CType(rShikyuData(shoyoCalcShikyuData.ColKaiColumn.ColumnName), Integer),
                                 KanriID = CType(rShikyuData(shoyoCalcShikyuData.ColKanriIDColumn.ColumnName), Integer)
                                 Into gyKey = Group
            Select Tsuki, Kai, KanriID,
              KoumokuSetteichi = gyKey.Sum(Function(gy) CType(gy(shoyoCalcShikyuData.ColKoumokuSetteichiColumn.ColumnName), Decimal))).ToList.ForEach(
                  Function(rcd)

                      ' One row per grouped key, so the shikyu group join below matches at most
                      ' one row.
                      subShikyuData.Rows.Add(rcd.Tsuki, rcd.Kai, rcd.KanriID, rcd.KoumokuSetteichi)

                      Return (rcd)

                  End Function)

        ' 支給データのクローンデータテーブルを生成する
        Dim subSonotaData As DataTable = subShikyuData.Clone
        ' Clone copies only the columns, not the rows, so the sonota totals start from an empty
        ' table with the same layout. The name only tells the two subtables apart.
        subSonotaData.TableName = "subSonotaData"

        ' 月、回、管理ID の順で集計処理を行ない、SubTableに格納する
        Call (From rSonotaData As DataRow In shoyoCalcSonotaData
            Group rSonotaData By Tsuki = CType(rSonotaData(shoyoCalcSonotaData.ColTsukiColumn.ColumnName), Integer),
                                 Kai = CType(rSonotaData(shoyoCalcSonotaData.ColKaiColumn.ColumnName), Integer),
                                 KanriID = CType(rSonotaData(shoyoCalcSonotaData.ColKanriIDColumn.ColumnName), Integer)
                                 Into gyKey = Group
            Select Tsuki, Kai, KanriID,
              KoumokuSetteichi = gyKey.Sum(Function(gy) CType(gy(shoyoCalcSonotaData.ColKoumokuSetteichiColumn.ColumnName), Decimal))).ToList.ForEach(
                  Function(rcd)

                      ' Fills the cloned table with the summed setteichi of the other-income
                      ' items, one row per key.
                      subSonotaData.Rows.Add(rcd.Tsuki, rcd.Kai, rcd.KanriID, rcd.KoumokuSetteichi)

                      Return (rcd)

                  End Function)

        ' 所得データテーブル、過去月データテーブルを結合して集計処理を行ない、必要項目に値設定する
        Call (From rShoyoData As T_NkyShoyoCalcRow In shoyoCalcData
             Join rHanteiData As C_NkyShoyoCalcHanteiRow In kakotsukiData.Where(Function(row) row.FlgKeisanKekka = ShoyoCarcFlgKeisanKekka.Keisan)
         On New With {Key .Tsuki = CType(rShoyoData(shoyoCalcData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rShoyoData(shoyoCalcData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rShoyoData(shoyoCalcData.ColKanriIDColumn.ColumnName), Integer)} Equals
            ' Only calculation rows that have a matching Keisan hantei row are considered.
            New With {Key .Tsuki = CType(rHanteiData(kakotsukiData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rHanteiData(kakotsukiData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rHanteiData(kakotsukiData.ColKanriIDColumn.ColumnName), Integer)}
         Group Join rShikyuData As DataRow In subShikyuData
         On New With {Key .Tsuki = CType(rShoyoData(shoyoCalcData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rShoyoData(shoyoCalcData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rShoyoData(shoyoCalcData.ColKanriIDColumn.ColumnName), Integer)} Equals
            ' The From over gyShikyuJoin drops any calculation row that has no payment items.
            New With {Key .Tsuki = CType(rShikyuData(shoyoCalcShikyuData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rShikyuData(shoyoCalcShikyuData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rShikyuData(shoyoCalcShikyuData.ColKanriIDColumn.ColumnName), Integer)}
         Into gyShikyuJoin = Group
         From rSoShikyuData In gyShikyuJoin
         Group Join rSonotaData As DataRow In subSonotaData
         On New With {Key .Tsuki = CType(rShoyoData(shoyoCalcData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rShoyoData(shoyoCalcData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rShoyoData(shoyoCalcData.ColKanriIDColumn.ColumnName), Integer)} Equals
            ' The From over gySonotaJoin likewise drops rows with no other-income items. A row is
            ' therefore adjusted only when both a payment total and an other-income total exist
            ' for its key; otherwise its ShikyuKingaku stays as it was.
            New With {Key .Tsuki = CType(rSonotaData(shoyoCalcSonotaData.ColTsukiColumn.ColumnName), Integer),
                      Key .Kai = CType(rSonotaData(shoyoCalcSonotaData.ColKaiColumn.ColumnName), Integer),
                      Key .KanriID = CType(rSonotaData(shoyoCalcSonotaData.ColKanriIDColumn.ColumnName), Integer)}
         Into gySonotaJoin = Group
         From rSoSonotaData In gySonotaJoin).ToList.ForEach(
        Sub(rcd)

            ' 控除額を差し引き値にし情報に格納する
            Dim shikyuKingaku As Decimal = CType(rcd.rShoyoData(shoyoCalcData.ColShikyuKingakuColumn.ColumnName), Decimal)
            ' Adds the payment total minus the other-income total to the existing ShikyuKingaku.
            ' For example, 300,000 + (20,000 − 5,000) = 315,000. The value is accumulated rather
            ' than replaced, so running this twice on the same rows adds the difference twice.
            rcd.rShoyoData(shoyoCalcData.ColShikyuKingakuColumn.ColumnName) = shikyuKingaku + (CType(rcd.rSoShikyuData(shoyoCalcShikyuData.ColKoumokuSetteichiColumn.ColumnName), Decimal) -
                                                                                           CType(rcd.rSoSonotaData(shoyoCalcSonotaData.ColKoumokuSetteichiColumn.ColumnName), Decimal))

            ' Exits the lambda for this row only.
            Exit Sub

        End Sub)

        ' Commits the adjusted ShikyuKingaku values, leaving every row with the Unchanged state.
        shoyoCalcData.AcceptChanges()

        Exit Sub

    End Sub

End Class
