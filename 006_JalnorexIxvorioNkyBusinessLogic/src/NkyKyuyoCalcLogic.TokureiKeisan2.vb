' Marks withholding special-case calculation rows as not yet calculated and fills in their
' withholding codes, for calculation rows that have no previous judgment result. It first numbers
' the date-valid declaration-count base matches per KanriID and keeps only calculation rows whose
' GyoID falls inside that numbering. It then pairs each kept row with its previous judgment rows,
' its tax calculation rows and the date-valid 源泉特例2 rows, filters them, and looks up spouse data
' by priority. Each surviving combination is written back into densankiTokureiCalcData in place;
' nothing is returned.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Text
Imports Jalnorex.Ixvorio.Framework.Library.Collections
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
#If Not libver Then
Imports Jalnorex.Ixvorio.Nky.DataAccess
#End If

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "入力値チェック"


    ''' <summary>
    ''' 特例未処理対象社員の特例レコードを作成する
    ''' </summary>
    ''' <param name="densankiTokureiCalcData">特例計算データテーブル</param>
    ''' <param name="tekiyoDate">適用日付(yyyyMMdd)</param>
    ''' <param name="kakotsukiData">給与計算判定データテーブル</param>
    ''' <param name="zeiCalcData">給与税計算データテーブル</param>
    ''' <param name="gensenTokurei2Data">給与計算源泉特例2データテーブル</param>
    ''' <param name="gensenTokureiKisoData">給与計算源泉特例_各種基礎控除データテーブル</param>
    ''' <param name="shainHaigushaData">社員配偶者情報データテーブル</param>
    Private Sub UpdateTokureiKeisan2(ByVal densankiTokureiCalcData As CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcDataTable,
                              ByVal tekiyoDate As String,
                              ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                              ByVal zeiCalcData As CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcDataTable,
                              ByVal gensenTokurei2Data As NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2DataTable,
                              ByVal gensenTokureiKisoData As NkyKyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKisoDataTable,
                              ByVal shainHaigushaData As NkyShainHaigushaData.M_NkyShainHaigushaDataTable)

        ' Scratch table of (KanriID, GyoID) pairs; it is used only to limit which calculation rows
        ' take part in the later joins and is not returned.
        Dim output As New DataTable
        output.Columns.Add("KanriID", GetType(Integer))
        output.Columns.Add("GyoID", GetType(Integer))

        '特例計算行と、適用日付時点の源泉特例基礎行のジョイン
        Dim joinList = From dRow In densankiTokureiCalcData
                       Join kiRow In gensenTokureiKisoData.Where(Function(r) Integer.Parse(r.GetString(NkyKyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKisoRow.C申告書人数源泉対象額の日付) & "01") <= Integer.Parse(tekiyoDate)) On dRow.申告の有無申告人数区分 Equals kiRow.申告人数区分
                       Order By dRow.GetInteger("KanriID"), dRow.GetInteger("GyoID"), kiRow.GetString(NkyKyuyoGensenTokureiKisoData.M_NkyKyuyoGensenTokureiKisoRow.C優先順位)
                       Group By 管理ID = dRow.GetInteger("KanriID") Into 行IDs = Group
                       Order By 管理ID

        ' For each KanriID group of join matches, adds one output row per match, numbered from 1.
        ' For example, a KanriID with three matching base rows gets GyoID 1, 2 and 3, so a
        ' calculation row of that KanriID with GyoID 4 finds no output row and is dropped by the
        ' next join.
        joinList.ToList.ForEach(Sub(x)
                                    ' The counter restarts at 1 for every KanriID, because it is
                                    ' declared inside the per-group lambda.
                                    Dim rowId As Integer = 1
                                    For Each y In x.行IDs
                                        Dim row As DataRow = output.NewRow
                                        row("KanriID") = x.管理ID
                                        ' Stores the position within the group, not the GyoID of
                                        ' the matched calculation row. Only the number of matches
                                        ' per KanriID matters here.
                                        row("GyoID") = rowId

                                        output.Rows.Add(row)
                                        rowId += 1
                                    Next
                                End Sub)

        '特例行と採番行、給与判定前回結果行とのジョイン
        Dim joinListWithHantei = From dRow In densankiTokureiCalcData
                                 Join oRow In output.AsEnumerable
                                     On dRow.GetInteger("KanriID") Equals oRow.GetInteger("KanriID") And _
                                        dRow.GetInteger("GyoID") Equals oRow.GetInteger("GyoID")
                                 Group Join Row In kakotsukiData
                                     On dRow.GetInteger("KanriID") Equals Row.GetInteger("KanriID") And _
                                        dRow.GetInteger("GyoID") Equals Row.GetInteger("GyoID") _
                                     Into kakotsukiRows = Group
                                 Select dRow, kakotsukiRows

        '特例行と税計算行とのジョイン
        Dim joinListWithZei = From hRow In joinListWithHantei
                              Group Join zeiRow In zeiCalcData
                                  On hRow.dRow.GetInteger("KanriID") Equals zeiRow.GetInteger("KanriID") And _
                                     hRow.dRow.GetInteger("GyoID") Equals zeiRow.GetInteger("GyoID") _
                                  Into zeiRows = Group
                              Select dRow = hRow.dRow, kakotsukiRows = hRow.kakotsukiRows, zeiRows

        '特例行と適用日付時点の源泉特例2行とのジョイン
        Dim joinListWithHanteiAlt = From zRow In joinListWithZei
                                    From dairoRow In gensenTokurei2Data.Where(Function(item) Integer.Parse(item.GetString(NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row.C日付型) & "01") <= Integer.Parse(tekiyoDate))
                                    Let ketsukiHaneiKbnResult = GetKetsukiHaneiKbnOyobiToriatsukaiKbn(dairoRow, tekiyoDate)
                                    Where zRow.kakotsukiRows.Count = 0 AndAlso
                                          (ketsukiHaneiKbnResult.ToriatsukaiKbn = CNkyKyuyoShikyu.ToriatsukaiKbn1 OrElse ketsukiHaneiKbnResult.ToriatsukaiKbn = CNkyKyuyoShikyu.ToriatsukaiKbn3) AndAlso
                                          (ketsukiHaneiKbnResult.KetsukiHaneiKbn = CNkyHanteiKbn.KbnB OrElse Not ChkBonus(zRow.dRow.GetString(CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcRow.C列名.給与計算区分))) AndAlso
                                          dairoRow.GetInteger(NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row.C源泉特例tbl優先順位) = If(zRow.zeiRows.Count <> 0, CNkyKyuyoShikyu.MinYuusennJyun, CNkyKyuyoShikyu.MaxYuusennJyun)
                                    Select dRow = zRow.dRow, kakotsukiRows = zRow.kakotsukiRows, zeiRows = zRow.zeiRows, dairoRow

        '特例行配偶者情報とのジョイン
        Dim joinListWithHaigu = From tRow In joinListWithHanteiAlt
                                Group Join haiguRow In shainHaigushaData
                                    On tRow.dRow.GetInteger("KanriID") Equals haiguRow.GetInteger("KanriID") And _
                                       tRow.dairoRow.GetInteger(NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row.C源泉特例tbl優先順位) Equals haiguRow.GetInteger(NkyShainHaigushaData.M_NkyShainHaigushaRow.C順位) _
                                    Into haiguRows = Group
                                Select dRow = tRow.dRow, kakotsukiRows = tRow.kakotsukiRows, zeiRows = tRow.zeiRows, dairoRow = tRow.dairoRow, haiguRows

        '結果Dataへの反映
        joinListWithHaigu.ToList.ForEach(Sub(x)
                                             ' The whole query chain has already run through
                                             ' ToList, so these in-place writes cannot change
                                             ' which rows were selected. A calculation row that
                                             ' pairs with several 源泉特例2 rows of the required
                                             ' priority is written once per pair, and the last
                                             ' write wins.
                                             x.dRow.SetString(CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcRow.C列名.源泉特例計算区分, CNkyDensankiTokureiCalcData.CNkyTokureiCalcKbn.C未計算１)
                                             ' 源泉特例区分 gets the same value on every selected row,
                                             ' whichever branch below picks 源泉徴収区分.
                                             x.dRow.SetString(CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcRow.C列名.源泉特例区分, C源泉徴収区分2)
                                             Dim 源泉徴収区分 As String
                                             ' Precedence is the first tax calculation row's
                                             ' 税計算区分, then the first previous judgment row (課税区分
                                             ' KbnB gives 区分1, anything else gives 区分3), and
                                             ' otherwise 区分2. Only element 0 of each group is
                                             ' read, so extra matching rows are ignored.
                                             If x.zeiRows.Count <> 0 Then
                                                 源泉徴収区分 = x.zeiRows(0).GetString(CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcRow.C列名.税計算区分)
                                             ElseIf x.kakotsukiRows.Count <> 0 Then
                                                 源泉徴収区分 = If(x.kakotsukiRows(0).GetString(kakotsukiData.課税区分).Equals(CNkyHanteiKbn.KbnB), C源泉徴収区分1, C源泉徴収区分3)
                                             Else
                                                 源泉徴収区分 = C源泉徴収区分2
                                             End If
                                             ' Written after the branch so that exactly one of the
                                             ' three values is stored per pass.
                                             x.dRow.SetString(CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcRow.C列名.源泉徴収区分, 源泉徴収区分)

                                             ' Combines three integer codes with bitwise Xor
                                             ' rather than addition. The first comes from
                                             ' GetGensenKbn1 on 申告の有無, the second is
                                             ' 源泉区分_支給項目源泉計算区分 parsed as an integer, and the third
                                             ' comes from GetGensenKbn2 on the spouse's 老人控除対象区分,
                                             ' or on C項目 when no spouse row matched. For example,
                                             ' codes 1, 2 and 0 give 1 Xor 2 Xor 0 = 3, while 1, 1
                                             ' and 0 give 0. Integer.Parse throws if the stored
                                             ' code is not numeric.
                                             x.dRow.SetDecimal(CNkyDensankiTokureiCalcData.C_NkyDensankiTokureiCalcRow.C列名.源泉区分, _
                                                               CType(GetGensenKbn1(x.dairoRow.GetString(NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row.C申告の有無)), Integer) Xor _
                                                               Integer.Parse(x.dairoRow.GetString(NkyKyuyoGensenTokurei2Data.M_NkyKyuyoGensenTokurei2Row.C源泉区分_支給項目源泉計算区分)) Xor _
                                                               CType(GetGensenKbn2(If(x.haiguRows.Count = 0, C項目, x.haiguRows(0).GetString(NkyShainHaigushaData.M_NkyShainHaigushaRow.C老人控除対象区分))), Integer))
                                         End Sub)

    End Sub
#End Region

End Class
