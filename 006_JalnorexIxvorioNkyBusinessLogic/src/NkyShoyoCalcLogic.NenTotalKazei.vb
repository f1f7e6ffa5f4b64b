' Recomputes each staff member's yearly taxable total on the bonus-calculation table, and rewrites
' its key columns from matching kakotsukiData rows. Salary and bonus detail rows are first summed
' per KanriID into two temporary two-column tables. Those sums are then left-joined to the
' bonus-calculation rows that have a kubun-3 entry in kakotsukiData. Both methods edit
' shoyoCalcData in place and end with AcceptChanges.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData

Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Linq

Partial Public Class NkyShoyoCalcLogic
  Inherits BusinessLogicBase

#Region " 年計用 課税対象額、賞与金額の更新 "

  ''' <summary>
  ''' 年計用 課税対象額、賞与金額の更新
  ''' </summary>
  ''' <param name="shoyoCalcData">賞与計算情報データテーブル</param>
  ''' <param name="kakotsukiData">課税対象額（手計算）データテーブル</param>
  ''' <param name="kyuyoData">給与明細情報データテーブル</param>
  ''' <param name="shoyoData">賞与明細情報データテーブル</param>
  ''' <remarks></remarks>
  Private Sub UpdateNenTotalKazei(ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable, _
                                  ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable, _
                                  ByVal kyuyoData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                  ByVal shoyoData As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable)

    '課税対象額計算用DataTableの生成
    Dim dt As New DataTable
    ' KanriID and KazeiTaisho form a schema-only template that both aggregate tables clone, so
    ' they can be read back with the same column names and casts.
    With dt.Columns
      .AddRange(New System.Data.DataColumn() _
          {New DataColumn("KanriID", GetType(Integer)), _
           New DataColumn("KazeiTaisho", GetType(Decimal))})
    End With

    '対象者毎に課税対象額の合計値を算出する（給与明細テーブルの集計）
    Dim subKyuyoData As DataTable = dt.Clone
    subKyuyoData.TableName = "subKyuyoData"
    ' Only staff present in shoyoCalcData are totalled, and rows whose KazeiKoumokuKingaku is zero
    ' are dropped before grouping. A staff member whose salary amounts are all zero gets no row
    ' here rather than a zero row, and the update below reads that as 0.
    Call (From a1 In shoyoCalcData _
    Join a2 In kyuyoData _
     On a1.KanriID Equals a2.KanriID _
    Where a2.KazeiKoumokuKingaku <> 0 _
    Group By a1.KanriID Into group = Group _
    Select group.First.a1.KanriID, KazeiTaisho = group.Sum(Function(i) i.a2.KazeiKoumokuKingaku)).ToList.ForEach( _
     Sub(r)
       Dim nr As DataRow = subKyuyoData.Rows.Add
       nr.Item("KanriID") = r.KanriID
       nr.Item("KazeiTaisho") = r.KazeiTaisho
     End Sub)
    ' Marks the added rows as unchanged, so the table holds only committed aggregate rows before
    ' it is joined below.
    subKyuyoData.AcceptChanges()

    '対象者毎に課税対象額の合計値を算出する（賞与明細テーブルの集計）
    Dim subShoyoData As DataTable = dt.Clone
    subShoyoData.TableName = "subShoyoData"
    ' Same aggregation as above, but over bonus detail rows, giving one summed row per KanriID.
    Call (From a1 In shoyoCalcData _
    Join a2 In shoyoData _
     On a1.KanriID Equals a2.KanriID _
    Where a2.KazeiKoumokuKingaku <> 0 _
    Group By a1.KanriID Into group = Group _
    Select group.First.a1.KanriID, KazeiTaisho = group.Sum(Function(i) i.a2.KazeiKoumokuKingaku)).ToList.ForEach( _
     Sub(r)
       Dim nr As DataRow = subShoyoData.Rows.Add
       nr.Item("KanriID") = r.KanriID
       nr.Item("KazeiTaisho") = r.KazeiTaisho
     End Sub)
    subShoyoData.AcceptChanges()

    '賞与計算テーブルを更新する
    '給与明細・賞与明細の当年の集計結果を課税対象額に加算する
    Call (From a1 In shoyoCalcData _
     Join a2 In kakotsukiData.AsEnumerable.Where(Function(p) p.KazeiTaishoKeisanKubun = 3) _
       On New With {Key .KanriID = a1.KanriID, Key .ShoyoShikibetsuID = a1.ShoyoShikibetsuID, Key .KazeiTaishoKeisanKubun = 3} Equals _
          New With {Key .KanriID = a2.KanriID, Key .ShoyoShikibetsuID = a2.ShoyoShikibetsuID, Key .KazeiTaishoKeisanKubun = a2.KazeiTaishoKeisanKubun} _
     Group Join k In subKyuyoData.AsEnumerable _
       On a1.KanriID Equals CInt(k.Item("KanriID")) Into kyuyoRows = Group _
     From b In kyuyoRows.DefaultIfEmpty _
     Group Join s In subShoyoData.AsEnumerable _
       On a1.KanriID Equals CInt(s.Item("KanriID")) Into shoyoRows = Group _
     From c In shoyoRows.DefaultIfEmpty).ToList.ForEach( _
     Sub(r)
       ' Only bonus-calculation rows with a kubun-3 row in kakotsukiData for the same KanriID and
       ' ShoyoShikibetsuID reach here; all other rows keep their KazeiTaishoGakuNenzen.
       ' DefaultIfEmpty yields Nothing when there is no aggregate row, so each missing part counts
       ' as 0.
       Dim kyuyoKazei As Decimal = 0
       Dim shoyoKazei As Decimal = 0
       If r.b IsNot Nothing Then
         kyuyoKazei = CType(r.b.Item("KazeiTaisho"), Decimal)
       End If
       If r.c IsNot Nothing Then
         shoyoKazei = CType(r.c.Item("KazeiTaisho"), Decimal)
       End If
       ' For example, a stored amount of 100000, a salary total of 250000 and no bonus row give
       ' 350000.
       r.a1.KazeiTaishoGakuNenzen = r.a2.KazeiTaishoGakuNenzen + kyuyoKazei + shoyoKazei
     End Sub)

    ' Commits the new totals so the rows read as unchanged, and a later GetChanges will not report
    ' these edits.
    shoyoCalcData.AcceptChanges()

    subKyuyoData = Nothing
    subShoyoData = Nothing

  End Sub


  ''' <summary>
  ''' 賞与計算主キーの再設定
  ''' </summary>
  ''' <param name="shoyoCalcData">賞与計算情報データテーブル</param>
  ''' <param name="kakotsukiData">過去月情報データテーブル</param>
  ''' <remarks></remarks>
  Private Sub ResetFuyosu(ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable, _
                          ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable)

    '賞与計算情報に対する主キーの更新
    '（ただし、既存コードを利用する関係上、その他情報に設定した主キーも更新をしておく）
    Call (From a1 In shoyoCalcData _
     Join a2 In kakotsukiData.AsEnumerable.Where(Function(p) p.KazeiTaishoKeisanKubun = 1) _
       On New With {Key .KanriID = a1.KanriID, Key .ShoyoShikibetsuID = a1.ShoyoShikibetsuID, Key .KazeiTaishoKeisanKubun = 1} Equals _
          New With {Key .KanriID = a2.KanriID, Key .ShoyoShikibetsuID = a2.ShoyoShikibetsuID, Key .KazeiTaishoKeisanKubun = a2.KazeiTaishoKeisanKubun}).ToList.ForEach( _
        Sub(r)
          ' Each bonus-calculation row matched to a kubun-1 row on KanriID and ShoyoShikibetsuID
          ' takes both values from that row. ToList materializes the join before these key columns
          ' are written.
          r.a1.KanriID = r.a2.KanriID
          r.a1.ShoyoShikibetsuID = r.a2.ShoyoShikibetsuID
        End Sub)
    ' Commits the key edits, so the rows read as unchanged afterwards.
    shoyoCalcData.AcceptChanges()

  End Sub

#End Region


End Class
