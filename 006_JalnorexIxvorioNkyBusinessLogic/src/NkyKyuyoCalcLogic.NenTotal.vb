' Totals each employee's taxable salary and bonus amounts into the year-end rows of the past-month
' data, and sets the taxable amount to zero on pay rows whose total payment is zero.
' UpdateNenTotal first sums the salary and bonus taxable amounts per KanriId into two scratch
' DataTables. It keeps only IDs present in the calculated data and skips null amounts. It then
' joins the calculated rows to NenMatu past-month rows and left-joins both scratch tables to write
' NenKazeiTaisho. UpdateZeroHosei works on a separate table and commits all of that table's
' pending row changes when it finishes.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Common
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "計算関連処理"

    ''' <summary>
    ''' 年計テーブルへの集計処理
    ''' </summary>
    ''' <param name="calcData">計算後データ</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="kyuyoData">給与データ</param>
    ''' <param name="shoyoData">賞与データ</param>
    Private Sub UpdateNenTotal(ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable,
                               ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                               ByVal kyuyoData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable,
                               ByVal shoyoData As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable)
        ' サブテーブルの作成
        Dim subKyuyoTable As New DataTable("subKyuyoData")
        ' The columns are typed Int32 and Decimal because the later Field(Of Int32) and Field(Of
        ' Decimal) reads cast to exactly these types, and a different column type would make those
        ' reads throw.
        With subKyuyoTable.Columns
            .AddRange(New DataColumn() {
                      New DataColumn("KanriID", GetType(Int32)),
                      New DataColumn("KazeiTaisho", GetType(Decimal))})
        End With
        ' 給与の支給額を加算
        Call (From meisai In calcData
              Join kyuyo In kyuyoData
                  On meisai.KanriId Equals kyuyo.KanriId
              Where kyuyo.IsKazeiTaishoNull = False
              Group By Key = kyuyo.KanriId Into g = Group
              Select Key, KazeiTaisho = g.Sum(Function(y) y.kyuyo.KazeiTaisho)).ToList.ForEach(
                  Sub(x)
                      ' Grouping leaves one row per KanriId, so the later group join finds at most
                      ' one salary sum per ID. For example, taxable amounts of 100 and 200 for ID
                      ' 5 become the single row (5, 300).
                      Dim r = subKyuyoTable.NewRow()
                      r.Item("KanriID") = x.Key
                      r.Item("KazeiTaisho") = x.KazeiTaisho
                      subKyuyoTable.Rows.Add(r)
                  End Sub)
        ' サブテーブルの作成
        Dim subShoyoTable = subKyuyoTable.Clone
        ' Clone copies only the schema, so the bonus table starts empty with the same column
        ' types; the new name keeps the two scratch tables distinct.
        subShoyoTable.TableName = "subShoyoData"
        ' 賞与の支給額を加算
        Call (From meisai In calcData
              Join shoyo In shoyoData
                  On meisai.KanriId Equals shoyo.KanriId
              Where shoyo.IsKazeiTaishoNull = False
              Group By Key = shoyo.KanriId Into g = Group
              Select Key, KazeiTaisho = g.Sum(Function(y) y.shoyo.KazeiTaisho)).ToList.ForEach(
                  Sub(x)
                      Dim r = subShoyoTable.NewRow()
                      r.Item("KanriID") = x.Key
                      r.Item("KazeiTaisho") = x.KazeiTaisho
                      subShoyoTable.Rows.Add(r)
                  End Sub)
        ' 合算処理
        Call (From meisai In calcData
              Join kakotsuki In (From h In kakotsukiData
                                 Where h.ShoriKbn = C_ShoriKbn.NenMatu)
                  On New With {Key .nendo = meisai.SyoriNendo, Key .work = meisai.SyoriNengappi, Key .ukeban = meisai.SyoriKaisu, Key .kanri = meisai.KanriId} Equals New With {Key .nendo = kakotsuki.SystemNendo, Key .work = kakotsuki.WorkNengetsu, Key .ukeban = kakotsuki.Kaisu, Key .kanri = kakotsuki.KanriID}
              Group Join kyuyoTable In subKyuyoTable.AsEnumerable
                  On meisai.KanriId Equals kyuyoTable.Field(Of Int32)("KanriID") Into kyuyoSum = Group
              From k In kyuyoSum.DefaultIfEmpty
              Group Join shoyoTable In subShoyoTable.AsEnumerable
                  On meisai.KanriId Equals shoyoTable.Field(Of Int32)("KanriID") Into shoyoSum = Group
              From s In shoyoSum.DefaultIfEmpty).ToList.ForEach(
                  Sub(x)
                      ' 給与・賞与の課税対象額を年計へ合算
                      Dim nenTotal As Decimal = 0D
                      ' DefaultIfEmpty yields Nothing when an ID has no salary or no bonus sum, so
                      ' each side is added only when present; a salary sum of 300 with no bonus
                      ' row gives 300.
                      If x.k IsNot Nothing Then
                          nenTotal += x.k.Field(Of Decimal)("KazeiTaisho")
                      End If
                      If x.s IsNot Nothing Then
                          nenTotal += x.s.Field(Of Decimal)("KazeiTaisho")
                      End If
                      ' Every matching year-end row is overwritten, even with 0 when neither
                      ' total exists. The match needs the same year, work date, count and KanriID.
                      ' ShoriKbn must be NenMatu.
                      x.kakotsuki.NenKazeiTaisho = nenTotal
                  End Sub)
    End Sub

    ''' <summary>
    ''' 0円補正データ挿入処理
    ''' </summary>
    ''' <param name="targetTable">ターゲットテーブル</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    Private Sub UpdateZeroHosei(ByVal targetTable As DataTable, ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable)
        ' Only rows whose C_MEISAI_KANRI_ID matches a NenMatu past-month row and whose 総支給額 is
        ' non-null and equal to zero are changed. Field(Of Int32) throws if that ID column holds
        ' DBNull.
        Call (From calc In targetTable.AsEnumerable
              Join k In (From h In kakotsukiData
                         Where h.ShoriKbn = C_ShoriKbn.NenMatu)
                  On calc.Field(Of Int32)("C_MEISAI_KANRI_ID") Equals k.KanriID
              Where Not calc.IsNull("総支給額") AndAlso CDec(calc.Item("総支給額")) = 0).ToList.ForEach(
                  Sub(x)
                      ' 支給合計額0円のものを補正
                      x.calc.Item("課税対象額") = "0"
                  End Sub)
        ' 処理済みのデータ更新
        targetTable.AcceptChanges()
    End Sub

#End Region

End Class
