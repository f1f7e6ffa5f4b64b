' Adjusts the previous paid-leave grant-day count on employee master rows during payroll
' calculation. One method joins five tables by employee code and keeps employees whose leave
' calculation type is not YukyuZero, who have payroll, pay-date and attendance rows, and whose
' application day-of-month is in the range between the previous pay date and the calculation end
' date. For each kept employee, ZenkaiYukyuFuyoNissu is set from the payroll detail's grant days.
' All changes are then accepted on the master table.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "年末調整・継続に関する給与計算ロジック"

    ''' <summary>
    ''' tekiyoDate must parse with DateTime.Parse, or the query throws. Only its day-of-month is
    ''' used. For example, day 15 qualifies only if 15 is among the values GetIntervalYearAndMonth
    ''' returns for the previous pay date and the calculation end date. The attendance table only
    ''' filters rows: an employee needs an attendance row with the same SeisanKaisu as the payroll
    ''' row.
    ''' </summary>
    Private Sub UpdateShainZenkaiYukyuFuyoNissuOverWrite(ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                                                        ByVal tekiyoDate As String, _
                                                        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                                        ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                                        ByVal shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable, _
                                                        ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable)

        ' 社員ｺｰﾄﾞ順でループ
        '並びを保つためListに変換
        Dim updateTargetList = (From shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow _
                                        In shainInfoData _
                        Join kakotsukiRow As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow _
                            In kakotsukiData.Where(Function(data) _
                                                        data.YukyuKeisanKbn <> CInt(Common.YukyuKeisanKbn.YukyuZero)) _
                        On shainInfoRow.ShainCode Equals kakotsukiRow.ShainCode _
                        Join kyuyoMeisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow _
                            In kyuyoCalcData _
                        On kakotsukiRow.ShainCode Equals kyuyoMeisaiRow.ShainCode _
                        Join shikyubiRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow _
                            In shainKyuyoShikyubiData _
                        On shainInfoRow.ShainCode Equals shikyubiRow.ShainCode _
                        Join kyuyoCalcKintaiRow As DataRow In kyuyoCalcKintaiData _
                        On kakotsukiRow.ShainCode Equals CInt(kyuyoCalcKintaiRow.Item("ShainCode")) _
                                            And kyuyoMeisaiRow.SeisanKaisu Equals CInt(kyuyoCalcKintaiRow.Item("SeisanKaisu")) _
                 Where (From day As Integer _
                        In GetIntervalYearAndMonth(shikyubiRow.GetDateString(Common.EnumShikyubiKbn.Zenkai), _
                                                   kakotsukiRow.GetKeisanEndDate) _
                        Select day).Contains(DateTime.Parse(tekiyoDate).Day)).ToList

        ' When one employee matches several joined rows, the same master row is written once per
        ' match, and the last match wins. AcceptChanges then marks every row in the master table
        ' as unchanged, so later change tracking will not see these writes as modifications.
        updateTargetList.ForEach(Sub(row)

                                     ' Example: FuyoNissu 10 gives ZenkaiYukyuFuyoNissu 9.
                                     Dim fuyoNissu = row.kyuyoMeisaiRow.FuyoNissu

                                     ' 前回支給日までの間の場合は、前回有休付与日数を +1 します
                                     ' ※後で加算するため、ここでは-1
                                     row.shainInfoRow.ZenkaiYukyuFuyoNissu = fuyoNissu - 1
                                 End Sub)
        ' ﾃﾞｰﾀの更新状態を完了にする
        shainInfoData.AcceptChanges()
    End Sub
#End Region

End Class
