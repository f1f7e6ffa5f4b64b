' Computes two kinds of totals for payroll detail rows. UpdateHoteiKojoKei sums the deduction
' detail amounts for a range of management IDs per month, round and ID, and writes each sum into
' HoteiKojo. UpdateTokureiKeisan1 first maps each management ID to a line ID from the
' special-calculation table. It then passes each matching calculation row, judgement row and
' special-calculation row to UpdateIchiRei. Both methods stage intermediate results in untyped
' DataTables so that LINQ joins can match them on integer columns.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region " 合計 "
    ''' <summary>
    ''' 法定控除額の計算を行う
    ''' </summary>
    ''' <param name="calcData">合計データと計算対象の明細データを含む</param>
    Private Sub UpdateHoteiKojoKei(ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable)

        '・法定控除額計算対象となるコードの控除額を取得する

        '計算対象となる月/回/管理IDのデータを取得する
        Dim kojoRows = _
          From row As DataRow In calcKojoData _
          Where (row("KanriID") >= KanriID.HokenryoVal) _
            And (row("KanriID") <= KanriID.KaigoHokenryoNum)

        '設定値による実控除額の合計を取得する
        Dim kojoGoukei = From row In kojoRows _
                         Group By _
                           Tsuki = row("Tsuki"), _
                           Kai = row("Kai"), _
                           KanriID = row("KanriID") _
                         Into _
                           KoumokuSetteichi = Sum(CDec(If(row("KoumokuSetteichi") Is DBNull.Value, _
                                                          0, row("KoumokuSetteichi"))))

        ' Holds one summed row per Tsuki, Kai and KanriID. Its column types must match the
        ' Field(Of Int32) and Field(Of Decimal) reads in the join below, or those reads fail at
        ' run time.
        Dim dtThisSh As New DataTable("Sub1")
        With dtThisSh.Columns
            .AddRange(New DataColumn() { _
                  New DataColumn("Tsuki", GetType(System.Int32)), _
                  New DataColumn("Kai", GetType(System.Int32)), _
                  New DataColumn("KanriID", GetType(System.Int32)), _
                  New DataColumn("KoumokuSetteichi", GetType(System.Decimal)) _
                  })
        End With

        ' The table has no primary key, so LoadDataRow appends each group as a new row. For
        ' example, two rows for Tsuki 4, Kai 1 and the same KanriID with values 100 and DBNull
        ' produce one row of 100.
        kojoGoukei.ToList().ForEach( _
            Sub(kojoRow) dtThisSh.LoadDataRow(New Object() {kojoRow.Tsuki, kojoRow.Kai, kojoRow.KanriID, kojoRow.KoumokuSetteichi}, False))

        '計算対象の明細レコードに、明細控除レコードの合計額を法定控除額として設定する
        Dim joinHantei = From row In calcData _
                         Join hanteiRow In (From hantei In kakotsukiData _
                                            Where (hantei.KotsukiKingakuInput = False)) _
                         On row.Tsuki Equals hanteiRow.Tsuki _
                         And row.Kai Equals hanteiRow.Kai _
                         And row.KanriID Equals hanteiRow.KanriID _
                         Group Join dtsub In dtThisSh.AsEnumerable() _
                         On row.Tsuki Equals dtsub.Field(Of Int32)("Tsuki") _
                         And row.Kai Equals dtsub.Field(Of Int32)("Kai") _
                         And row.KanriID Equals dtsub.Field(Of Int32)("KanriID") _
                         Into dtsubs = Group _
                         From kojo In dtsubs.DefaultIfEmpty()

        ' The group join acts as a left outer join. A detail row whose judgement row has
        ' KotsukiKingakuInput False, but which has no summed deductions, gets 0 rather than
        ' keeping its old HoteiKojo. Detail rows with no such judgement row are left unchanged.
        joinHantei.ToList().ForEach( _
            Sub(g) g.row.HoteiKojo = If(g.kojo Is Nothing, 0D, g.kojo.Field(Of Decimal)("KoumokuSetteichi")))

    End Sub
#End Region

#Region " 一礼等適用後リスト作成処理・その他集計対象調整控除額 "
    ''' <summary>
    ''' 特例計算1対象額を計算する
    ''' </summary>
    ''' <param name="densankiTokureiCalcData">殿参後特例計算用データに取得された条件に合致するデータテーブル</param>
    ''' <param name="kakotsukiData">過月人事給与計算判定データ</param>
    ''' <param name="gensenTokurei1Data">源泉特例計算・１より取得した一礼書式データ</param>
    Private Sub UpdateTokureiKeisan1( _
                ByVal densankiTokureiCalcData As CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcDataTable, _
                ByVal tekiyoDate As String, _
                ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                ByVal gensenTokurei1Data As NkyKyuyoGensenTokurei1Data.M_NkyKyuyoGensenTokurei1DataTable)

        ' Maps KanriID to GyoID. Because grps groups by KanriID, it gets at most one row per
        ' KanriID.
        Dim dtGyo = New DataTable
        With dtGyo
            .Columns.Add("KanriID", GetType(System.Int32))
            .Columns.Add("GyoID", GetType(System.Int32))
        End With

        ' The join key pairs non-empty item codes with rows where Tekiyo is 1, and empty codes
        ' with the other rows. The Where clause then keeps only pairs whose code equals
        ' KeisanCode1 or KeisanCode2. When a KanriID matches several rows, the GyoID of the first
        ' one is used.
        Dim grps = From tok In densankiTokureiCalcData _
                   Join grow In gensenTokurei1Data.AsEnumerable() _
                   On (tok.KeisanNyugakuKoumokuID <> "") _
                   Equals CBool(grow.Item("Tekiyo") = 1) _
                   Where ( _
                        tok.KeisanNyugakuKoumokuID = grow.Field(Of String)("KeisanCode1") Or _
                        tok.KeisanNyugakuKoumokuID = grow.Field(Of String)("KeisanCode2") _
                   ) _
                   Group By KanriID = tok.KanriID _
                   Into grpRows = Group _
                   Select KanriID, GyoID = grpRows.FirstOrDefault().grow.Field(Of Int32)("GyoID")

        ' LoadDataRow with no primary key adds one row per KanriID group.
        grps.ToList().ForEach( _
            Sub(g) dtGyo.LoadDataRow( _
                    New Object() _
                        {CType(g.KanriID, Integer), CType(g.GyoID, Integer)}, False))

        ' Both group joins are flattened without DefaultIfEmpty, so they act as inner joins. A
        ' calculation row drops out if it has no judgement row for the same Tsuki, Kai and
        ' KanriID, or no mapped GyoID. It can also yield several results if several
        ' special-calculation rows share its GyoID.
        Dim joinHantei = From calcRow In densankiTokureiCalcData _
                              Join hanteiRow In kakotsukiData _
                                   On calcRow.Tsuki Equals hanteiRow.Tsuki _
                                   And calcRow.Kai Equals hanteiRow.Kai _
                                   And calcRow.KanriID Equals hanteiRow.KanriID _
                              Group Join dtsub In dtGyo.AsEnumerable() _
                                   On calcRow.KanriID Equals dtsub.Field(Of Int32)("KanriID") _
                              Into gyoRows = Group _
                              From gyoRow In gyoRows _
                              Group Join grow In gensenTokurei1Data.AsEnumerable() _
                                   On gyoRow.Field(Of Int32)("GyoID") Equals grow.Field(Of Int32)("GyoID") _
                              Into denRows = Group _
                              From denRow In denRows

        ' UpdateIchiRei runs once for each combination produced by the join, in the join's
        ' enumeration order.
        joinHantei.ToList().ForEach( _
            Sub(dnTokurei5)
                '一礼等適用後リスト作成処理・その他集計対象調整控除額取得
                Me.UpdateIchiRei(dnTokurei5.calcRow, dnTokurei5.hanteiRow, dnTokurei5.denRow)
            End Sub)
    End Sub
#End Region

End Class
