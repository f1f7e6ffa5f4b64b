' Fills income-tax fields and deduction totals on the bonus calculation rows in T_NkyShoyoCalc,
' touching only rows whose month, round and KanriID match an unlocked row of C_NkyShoyoCalcHantei.
' Each routine pulls its tables through GetDataSet, joins them with LINQ, and writes results back
' into the calculation rows. ComputeShoyoCalcKojogokei must run its two passes in order, because
' the deduction grand total reads the KojoGokei value that the first pass writes.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data


Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase


#Region "所得計算6：所得税の金額"
    ''' <summary>
    ''' 所得税の金額 処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ComputeShoyoCalcShotokuzei2()
        ' Only calculation rows that match an unlocked Hantei row and have a tax row with
        ' ShotokuSanshutsuKbn "1" or "2" are updated; every other row keeps its current values.
        Using tShoyoCalc = GetDataSet(Of NkyShoyoCalcData)()
            Using hokenho = GetDataSet(Of CNkyShoyoCalcHanteiData)()
                Using dsZeiCalc = GetDataSet(Of CNkyShoyoZeiCalcData)()
                    Using dsDensanki = GetDataSet(Of CNkyShoyoDensankiTokureiCalcData)()
                        '計算
                        Dim joinCalcZeiDensanki = From shoyoCalc In tShoyoCalc.T_NkyShoyoCalc _
                                                  Join kako In hokenho.C_NkyShoyoCalcHantei.Where(Function(r) Not r.LockFlg) _
                                                      On shoyoCalc.Tsuki Equals kako.Tsuki _
                                                      And shoyoCalc.Kai Equals kako.Kai _
                                                      And shoyoCalc.KanriID Equals kako.KanriID _
                                                  Join zeiCalc In dsZeiCalc.C_NkyShoyoZeiCalc.Where(Function(r) (New String() {"1", "2"}).Contains(r.ShotokuSanshutsuKbn)) _
                                                      On shoyoCalc.KanriID Equals zeiCalc.KanriID _
                                                  Group Join densanki In dsDensanki.C_NkyShoyoDensankiTokureiCalc _
                                                      On shoyoCalc.KanriID Equals densanki.KanriID _
                                                      Into gDensanki = Group _
                                                  From leftDensanki In gDensanki.DefaultIfEmpty()

                        ' The join is turned into a list before any row is edited. A KanriID with
                        ' several tax or special-calculation rows produces several results for one
                        ' calculation row, and the last one processed wins.
                        joinCalcZeiDensanki.ToList().ForEach( _
                            Sub(r)
                                ' BeginEdit and EndEdit wrap the four column changes into one edit
                                ' of the row.
                                r.shoyoCalc.BeginEdit()
                                r.shoyoCalc.ShotokuSanshutsuKbn = r.zeiCalc.ShotokuSanshutsuKbn
                                ' Nothing comes from DefaultIfEmpty when the left join finds no
                                ' special-calculation row for this KanriID. The tax rate and
                                ' deduction are then set to null instead of keeping old values.
                                If r.leftDensanki Is Nothing Then
                                    r.shoyoCalc.SetShotokuZeiRitsuNull()
                                    r.shoyoCalc.SetKojoNull()
                                Else
                                    r.shoyoCalc.NShotokuZeiRitsu = r.leftDensanki.NShotokuZeiRitsu
                                    r.shoyoCalc.NKojo = r.leftDensanki.NKojo
                                End If
                                r.shoyoCalc.EndEdit()
                            End Sub)
                    End Using
                End Using
            End Using
        End Using
    End Sub
#End Region

#Region "所得計算8：控除合計額"
    ''' <summary>
    ''' 控除合計額を求める
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ComputeShoyoCalcKojogokei()

        ' Any calculation row linked to an unlocked Hantei row always receives a KojoGokei value,
        ' including 0 when it has no deduction items.
        Using tShoyoCalc = GetDataSet(Of NkyShoyoCalcData)()
            Using hokenho = GetDataSet(Of CNkyShoyoCalcHanteiData)()

                '控除項目の集計
                Dim kojoSum = From kojo In hokenho.C_NkyShoyoCalcKojoGokei.Cast(Of DataRow)() _
                              Where 301 <= NullReplace.NInt(kojo("KoumokuLayoutID")) _
                                  AndAlso NullReplace.NInt(kojo("KoumokuLayoutID")) <= 336 _
                              Group By Tsuki = NullReplace.NInt(kojo("Tsuki")), _
                                       Kai = NullReplace.NInt(kojo("Kai")), _
                                       KanriID = NullReplace.NInt(kojo("KanriID")) _
                              Into Group _
                              Select Tsuki, Kai, KanriID, _
                                     KoumokuSetteichi = Group.Sum(Function(r) NullReplace.NDec(r("KoumokuSetteichi")))

                ' The sums are copied into a plain DataTable so the next query can left-join them
                ' by key.
                Dim kojoTable As New DataTable()
                kojoTable.Columns.Add("Tsuki", GetType(Integer))
                kojoTable.Columns.Add("Kai", GetType(Integer))
                kojoTable.Columns.Add("KanriID", GetType(Integer))
                kojoTable.Columns.Add("KoumokuSetteichi", GetType(Decimal))
                For Each sumRow In kojoSum
                    kojoTable.Rows.Add(sumRow.Tsuki, sumRow.Kai, sumRow.KanriID, sumRow.KoumokuSetteichi)
                Next

                Dim joinKojo = From calc In tShoyoCalc.T_NkyShoyoCalc _
                               Join kako In hokenho.C_NkyShoyoCalcHantei.Where(Function(r) Not r.LockFlg) _
                                   On calc.Tsuki Equals kako.Tsuki _
                                   And calc.Kai Equals kako.Kai _
                                   And calc.KanriID Equals kako.KanriID _
                               Group Join kojo In kojoTable.AsEnumerable() _
                                   On calc.Tsuki Equals NullReplace.NInt(kojo("Tsuki")) _
                                   And calc.Kai Equals NullReplace.NInt(kojo("Kai")) _
                                   And calc.KanriID Equals NullReplace.NInt(kojo("KanriID")) _
                                   Into gKojo = Group _
                               From kojo In gKojo.DefaultIfEmpty()

                joinKojo.ToList().ForEach( _
                    Sub(r)
                        ' A row with no summed items gets 0 rather than null.
                        r.calc.NKojoGokei = If(r.kojo IsNot Nothing, RoundDecimalColumnForP8S0(r.kojo("KoumokuSetteichi")), 0D)
                    End Sub)

                '控除の合計
                Dim joinTbl = From calc In tShoyoCalc.T_NkyShoyoCalc _
                              Join kako In hokenho.C_NkyShoyoCalcHantei.Where(Function(r) Not r.LockFlg) _
                                  On calc.Tsuki Equals kako.Tsuki _
                                  And calc.Kai Equals kako.Kai _
                                  And calc.KanriID Equals kako.KanriID

                joinTbl.ToList().ForEach( _
                    Sub(r)
                        ' Runs after the pass above, so KojoGokei already holds this run's total.
                        ' For example, a KojoGokei of 1250 and a Chosei of -50 give 1200 before
                        ' rounding.
                        Dim kojoSokei As Decimal = r.calc.KojoGokei + r.calc.Chosei
                        r.calc.NKojoSokei = RoundDecimalColumnForP8S0(kojoSokei)
                    End Sub)

            End Using
        End Using
    End Sub
#End Region

End Class
