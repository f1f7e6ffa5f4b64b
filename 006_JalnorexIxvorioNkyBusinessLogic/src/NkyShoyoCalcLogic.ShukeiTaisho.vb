Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Linq
Imports System.Collections.Generic
Partial Public Class NkyShoyoCalcLogic
  Inherits BusinessLogicBase

#Region "Privateメソッド"

  ''' <summary>
  ''' Adds pre-summed calc detail amounts to the matching bonus calculation rows, once per category:
  ''' wage-aggregation targets, remuneration-aggregation targets and total payment. Each method
  ''' first sums calcShikyuData rows of its ShikyuKubun into a scratch table keyed by month and
  ''' KanriID. It then adds each sum onto the shoyoCalcData row with the same month and KanriID, but
  ''' only where kakotsukiData holds a row of that category for the same year, month and KanriID.
  ''' The three methods share no state, are independent of one another and differ only in the
  ''' category compared. Each one commits its edits to shoyoCalcData before returning.
  ''' </summary>
  Private Sub UpdateChinginShukeiTaisho(ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable,
                                        ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable,
                                        ByVal calcShikyuData As NkyShoyoCalcShikyuData.T_NkyShoyoCalcShikyuDataTable)

    ' Scratch table holding one summed amount per month, Kai and KanriID; it lives only for this
    ' call.
    Dim subTable As New DataTable("Sub1")
    subTable.Columns.AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(Integer)),
                                                New DataColumn("Kai", GetType(Integer)),
                                                New DataColumn("KanriID", GetType(Integer)),
                                                New DataColumn("KoumokuSetteichi", GetType(Decimal))
                                  })
    ' Sums KoumokuSetteichi per Nendo, Tsuki and KanriID; for example, rows of 1000 and 500 for
    ' month 6 and KanriID 10 give one sub row (6, 1, 10, 1500). Nendo is dropped when the row is
    ' added, and Kai is always stored as 1.
    Call (From hanteiRow As DataRow In CType(calcShikyuData, DataTable).AsEnumerable
         Where hanteiRow.Item("ShikyuKubun").ToString.Equals(NkyShoyoCalcShikyuData.CalcShikyuType.ChinginShukeiTaisho)
         Group By
           nendo = CType(hanteiRow.Item("Nendo"), Integer),
           tsuki = CType(hanteiRow.Item("Tsuki"), Integer),
           kanriId = CType(hanteiRow.Item("KanriID"), Integer)
         Into
           Group
         Select
           nendo,
           tsuki,
           kanriId,
           KoumokuSetteichi = Group.Sum(Function(row) CType(row.Item("KoumokuSetteichi"), Decimal))).ToList.ForEach(Sub(row) subTable.Rows.Add(row.tsuki, 1, row.kanriId, row.KoumokuSetteichi))

    ' The inner Join keeps a shoyoCalcData row only if kakotsukiData has a row of this category
    ' with the same year, month and KanriID. If several such rows match, the same shoyoCalcData
    ' row appears once for each of them.
    Call (From shoyoCalcRow In shoyoCalcData.AsEnumerable
         Join
           hanteiRow In kakotsukiData.AsEnumerable.Where(Function(row) row.ShikyuKubun.Equals(NkyShoyoCalcShikyuData.CalcShikyuType.ChinginShukeiTaisho))
         On CType(shoyoCalcRow.ShikyuNendo, Integer) Equals CType(hanteiRow.Nendo, Integer) And
            shoyoCalcRow.Tsuki Equals hanteiRow.Tsuki And
            CType(shoyoCalcRow.KanriID, Integer) Equals CType(hanteiRow.KanriID, Integer)
         Group Join
           ' Sub rows are matched on month, Kai and KanriID only. Because every sub row has Kai 1,
           ' only rows with Kai 1 can match.
           subRow In subTable.AsEnumerable()
         On shoyoCalcRow.Tsuki Equals CType(subRow.Item("Tsuki"), Integer) And
            shoyoCalcRow.Kai Equals CType(subRow.Item("Kai"), Integer) And
            CType(shoyoCalcRow.KanriID, Integer) Equals CType(subRow.Item("KanriID"), Integer)
         Into Group
         From d In Group
         Select
           ' "From d In Group" flattens the group join, so a row with no sub row is left
           ' untouched. A null KoumokuSetteichi counts as 0, so a null target gets 1500 from the
           ' example and a target of 200 becomes 1700. The amount is added again for every further
           ' matching pair.
           shoyoCalcRow,
           hanteiRow,
           Group,
           d).ToList.ForEach(Sub(row) row.shoyoCalcRow.KoumokuSetteichi = CType(IIf(Not row.shoyoCalcRow.IsKoumokuSetteichiNull, row.shoyoCalcRow.KoumokuSetteichi, 0), Decimal) + row.d.Item("KoumokuSetteichi"))
    ' Marks every row Unchanged, so these additions no longer show as modified row state.
    shoyoCalcData.AcceptChanges()
  End Sub

  ''' <summary>
  ''' Runs the same two steps as UpdateChinginShukeiTaisho, but for rows of type HoushuShukeiTaisho.
  ''' </summary>
  Private Sub UpdateHoushuShukeiTaisho(ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable,
                                       ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable,
                                       ByVal calcShikyuData As NkyShoyoCalcShikyuData.T_NkyShoyoCalcShikyuDataTable)

    Dim subTable As New DataTable("Sub1")
    subTable.Columns.AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(Integer)),
                                                New DataColumn("Kai", GetType(Integer)),
                                                New DataColumn("KanriID", GetType(Integer)),
                                                New DataColumn("KoumokuSetteichi", GetType(Decimal))
                                  })
    ' Sums remuneration amounts per year, month and KanriID. Each sum is stored with Kai 1 and
    ' without the year.
    Call (From hanteiRow As DataRow In CType(calcShikyuData, DataTable).AsEnumerable
         Where hanteiRow.Item("ShikyuKubun").ToString.Equals(NkyShoyoCalcShikyuData.CalcShikyuType.HoushuShukeiTaisho)
         Group By
           nendo = CType(hanteiRow.Item("Nendo"), Integer),
           tsuki = CType(hanteiRow.Item("Tsuki"), Integer),
           kanriId = CType(hanteiRow.Item("KanriID"), Integer)
         Into
           Group
         Select
           nendo,
           tsuki,
           kanriId,
           KoumokuSetteichi = Group.Sum(Function(row) CType(row.Item("KoumokuSetteichi"), Decimal))).ToList.ForEach(Sub(row) subTable.Rows.Add(row.tsuki, 1, row.kanriId, row.KoumokuSetteichi))

    ' The target row must have a HoushuShukeiTaisho row in kakotsukiData for the same year, month
    ' and KanriID. Its Kai must also be 1 to match a sub row; a null amount is treated as 0.
    Call (From shoyoCalcRow In shoyoCalcData.AsEnumerable
         Join
           hanteiRow In kakotsukiData.AsEnumerable.Where(Function(row) row.ShikyuKubun.Equals(NkyShoyoCalcShikyuData.CalcShikyuType.HoushuShukeiTaisho))
         On CType(shoyoCalcRow.ShikyuNendo, Integer) Equals CType(hanteiRow.Nendo, Integer) And
            shoyoCalcRow.Tsuki Equals hanteiRow.Tsuki And
            CType(shoyoCalcRow.KanriID, Integer) Equals CType(hanteiRow.KanriID, Integer)
         Group Join
           subRow In subTable.AsEnumerable()
         On shoyoCalcRow.Tsuki Equals CType(subRow.Item("Tsuki"), Integer) And
            shoyoCalcRow.Kai Equals CType(subRow.Item("Kai"), Integer) And
            CType(shoyoCalcRow.KanriID, Integer) Equals CType(subRow.Item("KanriID"), Integer)
         Into Group
         From d In Group
         Select
           shoyoCalcRow,
           hanteiRow,
           Group,
           d).ToList.ForEach(Sub(row) row.shoyoCalcRow.KoumokuSetteichi = CType(IIf(Not row.shoyoCalcRow.IsKoumokuSetteichiNull, row.shoyoCalcRow.KoumokuSetteichi, 0), Decimal) + row.d.Item("KoumokuSetteichi"))
    ' Commits the edits so the rows end in the Unchanged state.
    shoyoCalcData.AcceptChanges()
  End Sub

  ''' <summary>
  ''' Runs the same two steps for TotalShikyu rows, adding summed total payment amounts onto the
  ''' calculation rows.
  ''' </summary>
  Private Sub UpdateTotalShikyu(ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable,
                                ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable,
                                ByVal calcShikyuData As NkyShoyoCalcShikyuData.T_NkyShoyoCalcShikyuDataTable)

    Dim subTable As New DataTable("Sub1")
    subTable.Columns.AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(Integer)),
                                                New DataColumn("Kai", GetType(Integer)),
                                                New DataColumn("KanriID", GetType(Integer)),
                                                New DataColumn("KoumokuSetteichi", GetType(Decimal))
                                  })
    ' Sums total payment amounts per year, month and KanriID into sub rows with Kai 1.
    Call (From hanteiRow As DataRow In CType(calcShikyuData, DataTable).AsEnumerable
         Where hanteiRow.Item("ShikyuKubun").ToString.Equals(NkyShoyoCalcShikyuData.CalcShikyuType.TotalShikyu)
         Group By
           nendo = CType(hanteiRow.Item("Nendo"), Integer),
           tsuki = CType(hanteiRow.Item("Tsuki"), Integer),
           kanriId = CType(hanteiRow.Item("KanriID"), Integer)
         Into
           Group
         Select
           nendo,
           tsuki,
           kanriId,
           KoumokuSetteichi = Group.Sum(Function(row) CType(row.Item("KoumokuSetteichi"), Decimal))).ToList.ForEach(Sub(row) subTable.Rows.Add(row.tsuki, 1, row.kanriId, row.KoumokuSetteichi))

    ' Adds the summed total to each matching Kai 1 row that has a TotalShikyu row in
    ' kakotsukiData. Rows with no match keep their current value, including a null.
    Call (From shoyoCalcRow In shoyoCalcData.AsEnumerable
         Join
           hanteiRow In kakotsukiData.AsEnumerable.Where(Function(row) row.ShikyuKubun.Equals(NkyShoyoCalcShikyuData.CalcShikyuType.TotalShikyu))
         On CType(shoyoCalcRow.ShikyuNendo, Integer) Equals CType(hanteiRow.Nendo, Integer) And
            shoyoCalcRow.Tsuki Equals hanteiRow.Tsuki And
            CType(shoyoCalcRow.KanriID, Integer) Equals CType(hanteiRow.KanriID, Integer)
         Group Join
           subRow In subTable.AsEnumerable()
         On shoyoCalcRow.Tsuki Equals CType(subRow.Item("Tsuki"), Integer) And
            shoyoCalcRow.Kai Equals CType(subRow.Item("Kai"), Integer) And
            CType(shoyoCalcRow.KanriID, Integer) Equals CType(subRow.Item("KanriID"), Integer)
         Into Group
         From d In Group
         Select
           shoyoCalcRow,
           hanteiRow,
           Group,
           d).ToList.ForEach(Sub(row) row.shoyoCalcRow.KoumokuSetteichi = CType(IIf(Not row.shoyoCalcRow.IsKoumokuSetteichiNull, row.shoyoCalcRow.KoumokuSetteichi, 0), Decimal) + row.d.Item("KoumokuSetteichi"))
    ' Commits the edits so the rows end in the Unchanged state.
    shoyoCalcData.AcceptChanges()
  End Sub

#End Region

End Class
