' Converts hours.minutes decimals into minutes, and, for one applicable date, pairs each
' employee's attendance rows with the judgment rows that name a target calculation month. It then
' adds that month's pay detail rows and the employee master rows, and looks up the employee's
' prior-year detail rows. The group joins are flattened with a From clause, so a pairing with no
' matching detail or employee row drops out. The prior-year rows are filtered by date once into a
' list before the loop, so each pass only narrows them by employee and detail number. Both detail
' sources are limited to detail numbers 1 through 31.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "計算処理"
#Region "時間換算処理"
    ''' <summary>
    ''' 時間整数値換算処理
    ''' </summary>
    ''' <param name="fun">時間数</param>
    ''' <returns>計算結果</returns>
    ''' <remarks></remarks>
    Private Function ConvertFunTani(ByVal fun As Decimal) As Decimal

        ' All three locals start at zero and are overwritten below before use.
        Dim iHour As New Decimal
        Dim iFun As New Decimal
        Dim iJikan As New Decimal
        ' The integer part of the input is taken as whole hours.
        iHour = Math.Floor(fun)
        ' The fractional digits are read as minutes, not as a fraction of an hour: 2.45 gives 0.45
        ' * 100 = 45.
        iFun = (fun - iHour) * 100D
        ' Continuing the example, 2 * 60 + 45 = 165 minutes.
        iJikan = iHour * 60D + iFun

        ' The result is not rounded, so a third decimal carries through: 1.305 gives 60 + 30.5 =
        ' 90.5.
        Return iJikan

    End Function
#End Region

#Region "勤怠0時超え/登録月前後-残業時間を更新"
    ''' <summary>
    ''' 非計算月の勤怠データをマージする
    ''' </summary>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="calcKintaiData">給与計算用勤怠データ</param>
    ''' <param name="kakotsukiData">給与計算用勤怠データ</param>
    ''' <param name="meisaiData">給与明細データ</param>
    ''' <param name="meisaiZennenData">給与明細データ</param>
    ''' <param name="shainInfoData">社員情報データ</param>
    ''' <remarks></remarks>
    Private Sub UpdateZenzen60ChoZangyo(ByVal tekiyoDate As String, _
                                        ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                        ByVal meisaiData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                        ByVal meisaiZennenData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                        ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable)

        '変換対象明細データを抽出
        Dim KintaiDataEnum = (From zennenData In meisaiZennenData.AsEnumerable Where zennenData.TekiyoDate = tekiyoDate).ToList

        '勤務年月日が前年度給与計算対象月の末日より後のデータを抽出
        Dim enumerableKintai = From kintaiDataRow In CType(calcKintaiData, DataTable).AsEnumerable
                               Join kakotsukiDataRow In kakotsukiData.AsEnumerable.Where(Function(kakotsuki) Not kakotsuki.IsKyuyoKeisanSakiNull) _
                                    On kintaiDataRow.Field(Of Integer)("ShainNo") Equals kakotsukiDataRow.ShainNo _
                                    And kintaiDataRow.Field(Of Integer)("KeisanYm") Equals kakotsukiDataRow.KyuyoKeisanSaki
                               Group Join meisaiDataRow In meisaiData.AsEnumerable _
                                    On kakotsukiDataRow.ShainNo Equals meisaiDataRow.ShainNo _
                                    And kakotsukiDataRow.KyuyoKeisanSaki Equals meisaiDataRow.KeisanYm _
                                Into GroupJoin = Group
                               From meisaiRow In GroupJoin
                               Group Join shainInfoDataRow In shainInfoData.AsEnumerable _
                                    On meisaiRow.ShainNo Equals shainInfoDataRow.ShainNo _
                                Into ShainInfoGroup = Group
                               From shainInfoRow In ShainInfoGroup
                               Where meisaiRow.MeisaiNo >= 1 And meisaiRow.MeisaiNo <= 31

        '抽出結果毎に前年度明細データを確認
        enumerableKintai.ToList.ForEach(Sub(kintaiData)
                                            '明細データを抽出
                                            Dim meisaiRows = KintaiDataEnum.Where(Function(zenzen) zenzen.ShainNo = kintaiData.meisaiRow.ShainNo And _
                                                                    zenzen.MeisaiNo >= 1 And zenzen.MeisaiNo <= 31)

                                            ' Exit Sub here leaves only the lambda for this
                                            ' element, so ForEach goes on with the next joined
                                            ' row.
                                            If meisaiRows.Count = 0 Then
                                                '処理継続
                                                Exit Sub
                                            End If
                                        End Sub)

    End Sub
#End Region
#End Region

End Class
