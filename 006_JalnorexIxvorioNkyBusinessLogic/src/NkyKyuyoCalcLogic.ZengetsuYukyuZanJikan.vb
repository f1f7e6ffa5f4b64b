' Writes, for each attendance row of the target month, the previous month's paid-leave remaining
' time on the adjustment screen, along with its calculation count and calculation-form code. One
' LINQ query links each attendance row to its past-month judgement row, its payroll row, its
' payment-date row and its employee row. Only rows that survive every join and filter are updated.
' The converted hours come from the first basic-info row, and the table's changes are accepted at
' the end.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Common.Data

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Exceptions
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase


    ''' <summary>
    ''' 調整画面の設定項目エリアの前月有給残時間更新
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData">休暇データ</param>
    ''' <param name="tekiyoDate">該当年月</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="kyuyoCalcData">給与計算データ</param>
    ''' <param name="shainKyuyoShikyubiData">支給日データ</param>
    ''' <param name="shainInfoData">社員情報データ</param>
    ''' <param name="basicInfoData">基本情報データ</param>
    ''' <remarks>調整画面の設定項目エリアの前月有給残時間更新</remarks>
    Private Sub UpdateKomokuSetteiZengetsuYukyuZanJikan(ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                                                      ByVal tekiyoDate As String, _
                                                                      ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                                                      ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                                                      ByVal shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable, _
                                                                      ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                                                                      ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable)

        ' Only the first basic-info row is read, so the table must hold at least one row; this
        ' value is added to every updated row.
        Dim yuukyuKanzanJikan = basicInfoData(0).YuukyuKanzanJikan

        ' Join rules: deleted rows in the judgement and employee tables are skipped, and the
        ' payroll table is matched on employee number alone. The payment-date match uses the
        ' judgement row's form code, and the employee match uses that payment-date row's employee
        ' category. A row with an empty form code, a company code unlike the judgement row's, or
        ' an employee company code other than "00000" is dropped.
        Dim query = _
            From _
                dr As DataRow In kyuyoCalcKintaiData _
            Let _
                shainNo = CInt(dr("ShainNo")) _
            Let _
                kyuyoNengetsu = CInt(dr("KyuyoNengetsu")) _
            Let _
                kyuyoKeisanKaisu = CInt(dr("KyuyoKeisanKaisu")) _
            Let _
                companyCode = dr("CompanyCode").ToString() _
            Let _
                kyuyoKeisanKeitaiKubun = dr("KyuyoKeisanKeitaiKubun").ToString() _
            Let _
                hasKeitaiKubun = Not String.IsNullOrEmpty(kyuyoKeisanKeitaiKubun) _
        Join _
            calcHantei In kakotsukiData.Where(Function(h) h.RowState <> DataRowState.Deleted) _
        On _
            shainNo Equals CInt(calcHantei.ShainNo) _
        And _
            kyuyoNengetsu Equals CInt(calcHantei.KyuyoNengetsu) _
        And _
            kyuyoKeisanKaisu Equals CInt(calcHantei.KyuyoKeisanKaisu) _
        Join _
            kyuyoCalc In kyuyoCalcData _
        On _
            shainNo Equals CInt(kyuyoCalc.ShainNo) _
        Join _
            shikyubi In shainKyuyoShikyubiData _
        On _
            CInt(calcHantei.KyuyoKeisanKeitaiKubun) Equals CInt(shikyubi.KyuyoKeisanKeitaiKubun) _
        And _
            kyuyoNengetsu Equals CInt(shikyubi.KyuyoNengetsu) _
        And _
            kyuyoKeisanKaisu Equals CInt(shikyubi.KyuyoKeisanKaisu) _
        Join _
            shainInfo In shainInfoData.Where(Function(s) s.RowState <> DataRowState.Deleted) _
        On _
            shainNo Equals CInt(shainInfo.ShainNo) _
        And _
            CInt(shikyubi.ShainKubun) Equals CInt(shainInfo.ShainKubun) _
        Where _
            hasKeitaiKubun _
            AndAlso companyCode = calcHantei.CompanyCode.ToString() _
            AndAlso shainInfo.CompanyCode.Equals("00000")
        ' The query is materialised first, so the DataRows are written only after all joins have
        ' been evaluated.
        With query.ToList()

            'データテーブルの現在行の有給休暇項目に「基本情報．有給休暇換算時間」を設定
            .ForEach(
                Sub(row)
                    ' The month is compared as the integer's plain digits, so tekiyoDate must use
                    ' the same form with no separators or leading zeros; other months are left
                    ' untouched.
                    If row.kyuyoNengetsu.ToString() <> tekiyoDate Then
                        Return
                    End If
                    ' A row matched more than once, for example through several payroll rows with
                    ' the same employee number, is written again with values from whichever
                    ' judgement row that match carries.
                    row.dr(kyuyoCalcKintaiData.KyuyoKeisanKaisuColumn.ColumnName) = row.kyuyoKeisanKaisu
                    row.dr(kyuyoCalcKintaiData.KyuyokeisanKeitaiKubunColumn.ColumnName) = row.kyuyoKeisanKeitaiKubun
                    ' The value is the judgement row's ZengetsuZangyoHaricchu plus the converted
                    ' hours; for example 12.5 plus 8 gives 20.5.
                    row.dr(kyuyoCalcKintaiData.ZentsukisYukyuJikanColumn.ColumnName) = _
                    CDec(row.calcHantei.ZengetsuZangyoHaricchu + yuukyuKanzanJikan)
                End Sub)

            ' This marks every row of the table Unchanged, so the edits above no longer show as
            ' pending modifications.
            kyuyoCalcKintaiData.AcceptChanges()

        End With

    End Sub

End Class
