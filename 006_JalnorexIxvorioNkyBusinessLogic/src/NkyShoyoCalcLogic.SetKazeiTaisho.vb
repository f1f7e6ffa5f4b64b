' Totals pay item amounts per month (Tsuki), round (Kai) and KanriID, and writes each total onto
' the matching calculation row. The three methods share one pattern. First, the supply rows are
' narrowed to layout IDs 201 to 224 inclusive, grouped by the three keys, and one column is summed
' through NDec. Then the calculation rows are inner-joined to the unlocked judgement rows, so a
' calculation row without an unlocked match is never visited and keeps its old values. Finally,
' the sums are left-joined in, and each visited row gets either a rounded sum or zero.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

''' <summary>
''' 給与計算ロジッククラス
''' </summary>
Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 課税対象額の集計
    ''' </summary>
    ''' <param name="calcRows">給与賞与計算データ</param>
    ''' <param name="kakoRows">給与賞与計算判定データ</param>
    ''' <param name="shikyuRows">給与賞与支給データ</param>
    ''' <remarks></remarks>
    Private Sub SetKazeiTaisho(ByVal calcRows As IEnumerable(Of NkyShoyoCalcData.T_NkyShoyoCalcRow), ByVal kakoRows As IEnumerable(Of CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow), ByVal shikyuRows As IEnumerable(Of DataRow))

        ' 支給データと判定データを月、回、管理IDで結合し、項目区分、項目IDで支給データを左外部結合
        Dim kakoShikyu = From shikyu In shikyuRows _
                         Join kako In kakoRows _
                         On NInt(shikyu("Tsuki")) Equals kako.Tsuki _
                         And NInt(shikyu("Kai")) Equals kako.Kai _
                         And NInt(shikyu("KanriID")) Equals kako.KanriID _
                         Group Join sShikyu In shikyuRows _
                         On NStr(shikyu("KoumokuKbn")) Equals NStr(sShikyu("KoumokuKbn")) _
                         And NInt(shikyu("KoumokuID")) Equals NInt(sShikyu("KoumokuID")) _
                         Into gMShikyu = Group _
                         From mShikyu In gMShikyu.DefaultIfEmpty()

        ' 課税対象額を集計（項目レイアウトIDが201～224のものに絞り込む）
        Dim kazeiShukei = From shikyu In shikyuRows _
                          Where 201 <= NInt(shikyu("KoumokuLayoutID")) AndAlso NInt(shikyu("KoumokuLayoutID")) <= 224 _
                          Group By Tsuki = NInt(shikyu("Tsuki")), _
                              Kai = NInt(shikyu("Kai")), _
                              KanriID = NInt(shikyu("KanriID")) _
                          Into Group _
                          Select Tsuki, Kai, KanriID, KazeiTaisho = Group.Sum(Function(r) NDec(r("KazeiTaisho")))

        ' 給与賞与支給データの課税対象額を給与賞与計算データの課税対象額に設定
        ' ロックされていない判定データと月、回、管理IDで結合し、
        ' 同じ月、回、管理IDの支給データを取得、計算データに設定
        Dim calcShikyu = From calc In calcRows _
                         Join kako In (From r In kakoRows Where Not r.LockFlg) _
                         On calc.Tsuki Equals kako.Tsuki _
                         And calc.Kai Equals kako.Kai _
                         And calc.KanriID Equals kako.KanriID _
                         Group Join shikyu In kazeiShukei _
                         On calc.Tsuki Equals shikyu.Tsuki _
                         And calc.Kai Equals shikyu.Kai _
                         And calc.KanriID Equals shikyu.KanriID _
                         Into gShikyu = Group _
                         From shikyu In gShikyu.DefaultIfEmpty()

        ' ToList runs the whole deferred query, including grouping and summing, before any
        ' calculation row is changed. If one calculation row matches several unlocked judgement
        ' rows with the same keys, it appears several times in the list. It is then given the same
        ' value each time.
        calcShikyu.ToList().ForEach( _
            Sub(r)
                ' The group join is a left outer join, so a calc row with no summed pay item row
                ' for its month, round and ID is visited once with shikyu as Nothing. Each calc
                ' row meets at most one summed row.
                If r.shikyu Is Nothing Then
                    ' This branch is taken when the key has no supply row with a layout ID from
                    ' 201 to 224. That happens, for example, when its only items carry layout ID
                    ' 230, or when it has no items at all.
                    r.calc.KazeiTaisho = Decimal.Zero
                Else
                    ' Example: for Tsuki 4, Kai 1 and KanriID 7, items with layout IDs 205 and 210
                    ' carry taxable amounts of 1000 and 500, and an item with layout ID 230
                    ' carries 300. The 230 item is filtered out, so 1500 is passed to
                    ' RoundDecimalColumnForP8S0 before assignment. A null amount counts as
                    ' whatever NDec returns for it.
                    r.calc.NKazeiTaisho = RoundDecimalColumnForP8S0(r.shikyu.KazeiTaisho)
                End If
            End Sub)

    End Sub

    ''' <summary>
    ''' 非課税対象額の集計
    ''' </summary>
    ''' <param name="calcRows">給与賞与計算データ</param>
    ''' <param name="kakoRows">給与賞与計算判定データ</param>
    ''' <param name="shikyuRows">給与賞与支給データ</param>
    ''' <remarks></remarks>
    Private Sub SetHikazeiTaisho(ByVal calcRows As IEnumerable(Of NkyShoyoCalcData.T_NkyShoyoCalcRow), ByVal kakoRows As IEnumerable(Of CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow), ByVal shikyuRows As IEnumerable(Of DataRow))

        ' 非課税対象額を集計（項目レイアウトIDが201～224のものに絞り込む）
        Dim hikazeiShukei = From shikyu In shikyuRows _
                            Where 201 <= NInt(shikyu("KoumokuLayoutID")) AndAlso NInt(shikyu("KoumokuLayoutID")) <= 224 _
                            Group By Tsuki = NInt(shikyu("Tsuki")), _
                                Kai = NInt(shikyu("Kai")), _
                                KanriID = NInt(shikyu("KanriID")) _
                            Into Group _
                            Select Tsuki, Kai, KanriID, HikazeiTaisho = Group.Sum(Function(r) NDec(r("HikazeiTaisho")))

        ' 給与賞与支給データの非課税対象額を給与賞与計算データの非課税対象額に設定
        ' ロックされていない判定データと月、回、管理IDで結合し、
        ' 同じ月、回、管理IDの支給データを取得、計算データに設定
        Dim calcShikyu = From calc In calcRows _
                         Join kako In (From r In kakoRows Where Not r.LockFlg) _
                         On calc.Tsuki Equals kako.Tsuki _
                         And calc.Kai Equals kako.Kai _
                         And calc.KanriID Equals kako.KanriID _
                         Group Join shikyu In hikazeiShukei _
                         On calc.Tsuki Equals shikyu.Tsuki _
                         And calc.Kai Equals shikyu.Kai _
                         And calc.KanriID Equals shikyu.KanriID _
                         Into gShikyu = Group _
                         From shikyu In gShikyu.DefaultIfEmpty()

        ' Materialised for the same reason as in SetKazeiTaisho, and rows with a locked judgement
        ' row are likewise left untouched. The only difference is the summed column,
        ' HikazeiTaisho.
        calcShikyu.ToList().ForEach( _
            Sub(r)
                ' A missing group means no item from 201 to 224 exists for this month, round and
                ' KanriID. A group whose amounts are all zero still arrives here as non-Nothing,
                ' with a sum of zero.
                If r.shikyu Is Nothing Then
                    ' Zero is written rather than leaving the field as it was. A calculation row
                    ' for a key whose items have all dropped out therefore does not keep an old
                    ' non-taxable amount.
                    r.calc.HikazeiTaisho = Decimal.Zero
                Else
                    ' The non-taxable sum is rounded by the same helper as the taxable sum. That
                    ' keeps both totals on one rounding rule.
                    r.calc.NHikazeiTaisho = RoundDecimalColumnForP8S0(r.shikyu.HikazeiTaisho)
                End If
            End Sub)

    End Sub

    ''' <summary>
    ''' 賃金集計対象額の集計
    ''' </summary>
    ''' <param name="calcRows">給与賞与計算データ</param>
    ''' <param name="kakoRows">給与賞与計算判定データ</param>
    ''' <param name="shikyuRows">給与賞与支給データ</param>
    ''' <remarks></remarks>
    Private Sub SetChinginShukeiTaisho(ByVal calcRows As IEnumerable(Of NkyShoyoCalcData.T_NkyShoyoCalcRow), ByVal kakoRows As IEnumerable(Of CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow), ByVal shikyuRows As IEnumerable(Of DataRow))

        ' 賃金集計対象額を集計： 項目レイアウトIDが201～224のものに絞り込む事、且つ賃金集計区分=1に絞り込む事
        Dim chinginShukei = From shikyu In shikyuRows _
                            Where 201 <= NInt(shikyu("KoumokuLayoutID")) AndAlso NInt(shikyu("KoumokuLayoutID")) <= 224 AndAlso _
                                "1".Equals(shikyu("ChinginShukeiKbn")) _
                            Group By Tsuki = NInt(shikyu("Tsuki")), _
                                Kai = NInt(shikyu("Kai")), _
                                KanriID = NInt(shikyu("KanriID")) _
                            Into Group _
                            Select Tsuki, Kai, KanriID, KoumokuSetteichi = Group.Sum(Function(r) NDec(r("KoumokuSetteichi")))

        ' 給与賞与支給データの賃金集計対象額を給与賞与計算データの賃金集計対象額に設定
        ' ロックされていない判定データと月、回、管理IDで結合し、
        ' 同じ月、回、管理IDの支給データを取得、計算データに設定
        Dim calcShikyu = From calc In calcRows _
                         Join kako In (From r In kakoRows Where Not r.LockFlg) _
                         On calc.Tsuki Equals kako.Tsuki _
                         And calc.Kai Equals kako.Kai _
                         And calc.KanriID Equals kako.KanriID _
                         Group Join shikyu In chinginShukei _
                         On calc.Tsuki Equals shikyu.Tsuki _
                         And calc.Kai Equals shikyu.Kai _
                         And calc.KanriID Equals shikyu.KanriID _
                         Into gShikyu = Group _
                         From shikyu In gShikyu.DefaultIfEmpty()

        ' The sums used here also require ChinginShukeiKbn to equal the string "1".
        ' String.Equals(Object) is true only for a String holding "1", so an item with any other
        ' value or type in that column adds nothing.
        calcShikyu.ToList().ForEach( _
            Sub(r)
                ' Nothing here covers two cases: no item in the layout range, and items in range
                ' whose wage-total flag is not "1". Both lead to zero.
                If r.shikyu Is Nothing Then
                    ' This is the same reset as in the other two methods. After the call, an
                    ' unlocked calculation row with no qualifying items shows zero wage total.
                    r.calc.ChinginShukeiTaisho = Decimal.Zero
                Else
                    ' The wage-total figure is the sum of the KoumokuSetteichi column, not of
                    ' a column named after the amount.
                    r.calc.NChinginShukeiTaisho = RoundDecimalColumnForP8S0(r.shikyu.KoumokuSetteichi)
                End If
            End Sub)

    End Sub
End Class
