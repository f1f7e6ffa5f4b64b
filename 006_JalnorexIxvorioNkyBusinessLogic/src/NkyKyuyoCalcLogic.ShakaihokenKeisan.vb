' Gathers social insurance premium rows, keyed by month, Kai and management ID, into a local
' table. A first pass takes payroll detail rows that have a shaho calc row whose Tsuki_0_0 is null
' and a payment-day row flagged Kanri_Shikyu = 1, and passes each new row to CalcShaho. A second
' pass then appends rows copied from the deduction data for the periods listed in kakotsukiData.
' The table exists only for the length of the call.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.DateUtility
Imports Jalnorex.Ixvorio.Framework.Library.DecimalUtility
Imports System.Data.DataTableExtensions
Imports System.Data.TypedTableBaseExtensions
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "Day_06_社保計算ロジック"

    ''' <summary>
    ''' 計算 社会保険 月別
    ''' </summary>
    ''' <param name="userContext">The user context.</param>
    ''' <param name="calcKojoData">The calculate kojo data.</param>
    ''' <param name="tekiyoDate">The tekiyo date.</param>
    ''' <param name="kakotsukiData">The kakotsuki data.</param>
    ''' <param name="calcData">The calculate data.</param>
    ''' <param name="shahoCalcData">The shaho calculate data.</param>
    ''' <param name="shikyubiData">The shikyubi data.</param>
    ''' <param name="basicInfoData">The basic info data.</param>
    Private Sub UpdateShakaihokenKeisan(userContext As NkyUserContextData, calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable, tekiyoDate As String, kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                                            calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, shahoCalcData As CNkyKyuyoShahoCalcData.C_NkyKyuyoShahoCalcDataTable, shikyubiData As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiDataTable,
                                            basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable, hokenShubetsu As Integer, ryoritsuData As NkyRyoritsuData.M_NkyRyoritsuDataTable)



        '①一時テーブルの定義
        Dim temp As DataTable
        ' Scratch table with one row per month, Kai and management ID; it is built and read only
        ' inside this method.
        temp = New DataTable("Sub1")
        With temp.Columns
            .AddRange(
                {
                 New DataColumn("Tsuki", GetType(Integer)),
                 New DataColumn("Kai", GetType(Integer)),
                 New DataColumn("KanriID", GetType(Integer)),
                 New DataColumn("Hokenryo", GetType(Decimal))
                })
        End With

        '◆　例　男性及び女性の給与計算
        '②一時テーブルへ対象のレコードをInsert
        Call (From t_CalcData In calcData _
              Join cShahoCalcData In (From staticShahoCalcData In shahoCalcData Where staticShahoCalcData.IsTsuki_0_0Null()) _
                    On t_CalcData.Kanri_Id Equals cShahoCalcData.Kanri_Id _
              Group Join shikyubiRow As DataRow In (From z As DataRow In CType(shikyubiData, DataTable) Where CInt(z("Kanri_Shikyu")) = 1) _
                    On t_CalcData.Shikyu_Kbn Equals CInt(shikyubiRow("Shikyu_Kbn")) And t_CalcData.Shikyu_Day Equals CInt(shikyubiRow("Shikyu_Day")) Into shikyubiGroup = Group _
              From m As DataRow In shikyubiGroup _
              ).ToList.ForEach(
                  Sub(x)
                      ' The payment-day matches are flattened with From m, so a payroll row with
                      ' no Kanri_Shikyu = 1 match yields no row, and a payroll row with two
                      ' matches yields two temp rows.
                      Dim TempRow As DataRow = temp.NewRow
                      ' Characters 5–6 of Kyuyo_Ym give the month, so "202404" becomes "04" and
                      ' the Integer column stores it as 4. A value shorter than six characters
                      ' makes Substring throw.
                      TempRow.Item("Tsuki") = x.t_CalcData.Kyuyo_Ym.Substring(4, 2)
                      TempRow.Item("Kai") = x.t_CalcData.Kai
                      TempRow.Item("KanriID") = x.t_CalcData.Kanri_Id
                      ' The premium comes from the shaho calc row, not from the payroll row.
                      TempRow.Item("Hokenryo") = x.cShahoCalcData.Hokenryo
                      '③社保計算ロジックを呼ぶ
                      Call CalcShaho(userContext, calcKojoData, tekiyoDate, TempRow, basicInfoData, hokenShubetsu, ryoritsuData)
                      ' The row is still detached while CalcShaho receives it, and it joins the
                      ' table only after that call returns.
                      temp.Rows.Add(TempRow)
                  End Sub)
        ' Marks the first-pass rows Unchanged, so the rows added below are the only ones whose
        ' RowState is Added.
        temp.AcceptChanges()


        ' Deduction rows are kept only where Kyuyo_Ym, Kai and Kanri_Id match a kakotsukiData row;
        ' a blank or null Kyuyo_Ym becomes a Nothing key. DefaultIfEmpty turns the temp join into
        ' a left join that drops nothing, while the shaho join repeats a row once per matching
        ' shaho calc row. ToList completes the query before ForEach adds rows to temp, which the
        ' query itself reads.
        Call (From kojoRow As DataRow In CType(calcKojoData, DataTable) _
              Join kaikei In kakotsukiData _
                    On If(kojoRow.IsNull("Kyuyo_Ym") OrElse "" = kojoRow("Kyuyo_Ym").ToString, CType(Nothing, Integer?), CType(CInt(kojoRow("Kyuyo_Ym")), Integer?)) Equals CType(CInt(kaikei.Kyuyo_Ym), Integer?) And CInt(kojoRow("Kai")) Equals CInt(kaikei.Kai) And CInt(kojoRow("Kanri_Id")) Equals CInt(kaikei.Kanri_Id) _
              Group Join tempTable In temp _
                    On CInt(kaikei.Kyuyo_Ym) Equals CInt(tempTable("Tsuki")) And CInt(kaikei.Kai) Equals CInt(tempTable("Kai")) And CInt(kaikei.Kanri_Id) Equals CInt(tempTable("KanriID")) Into tempGroup = Group _
              From t In tempGroup.DefaultIfEmpty _
              Group Join cShahoCalcData In (From staticShahoCalcData In shahoCalcData Where staticShahoCalcData.IsTsuki_0_0Null()) _
                    On kaikei.Kanri_Id Equals cShahoCalcData.Kanri_Id Into shahoGroup = Group _
              From shahoCalcRow In shahoGroup _
              ).ToList.ForEach(
                  Sub(x)
                      ' Unlike the first pass, these rows take Hokenryo straight from the
                      ' deduction row and do not go through CalcShaho.
                      Dim n As DataRow = temp.NewRow
                      n("Tsuki") = x.kojoRow("Kyuyo_Ym").ToString.Substring(4, 2)
                      n("Kai") = x.kojoRow("Kai")
                      n("KanriID") = x.kojoRow("Kanri_Id")
                      n("Hokenryo") = x.kojoRow("Hokenryo")

                      temp.Rows.Add(n)
                  End Sub)

        '**************************************「マル6」********************************************

    End Sub

#End Region

End Class
