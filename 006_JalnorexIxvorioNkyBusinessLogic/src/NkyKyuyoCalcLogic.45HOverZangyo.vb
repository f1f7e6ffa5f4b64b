Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Utility
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.Common
Imports Jalnorex.Ixvorio.Nky.DataAccess.Utility

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region " 時間関連算出方法 "
#Region " 時間項目算出 "

#Region "残業4(法定内)［客先用］[使用中]"
    ''' <summary>
    ''' 規定外残業(　/法定内)[OT]データを更新する
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData">給与明細勤怠データ</param>
    ''' <param name="tekiyoDate">最終適用開始日</param>
    ''' <param name="kakotsukiData">計算対象月の給与計算判定</param>
    ''' <param name="kyuyoKintaiData">給与項目名取得マスタ</param>
    ''' <param name="kyuyoKomokuZokuseiData">給与項目属性マスタ</param>
    Private Sub Update45HOverZangyoKomokuZokuseiCode(ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable _
                                            , ByVal tekiyoDate As String _
                                            , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                            , ByVal kyuyoKintaiData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiDataTable _
                                            , ByVal kyuyoKomokuZokuseiData As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiDataTable)

        ' (時間)項目ごとに計算を行う
        Call (From kyuyoCalcKintaiRow In kyuyoCalcKintaiData.AsEnumerable
              Let beforShoriYM = Integer.Parse(Me.GetTargetYMBefore(kyuyoCalcKintaiRow("KintaiCalcTargetYM")))
              Let calcTargetYM = CInt(kyuyoCalcKintaiRow("KintaiCalcTargetYM"))
              Let kyuyoKeisanKbn = CInt(kyuyoCalcKintaiRow("KyuyoKeisanKbn"))
              Let kyuyoKomokuCode = CStr(kyuyoCalcKintaiRow("KyuyoKomokuCode"))
              Let kyuyoKomokuCdBranchNo = CInt(kyuyoCalcKintaiRow("KyuyoKomokuCdBranchNo"))
              Join kakotsukiRow In kakotsukiData.AsEnumerable.Where(Function(hanteiRow) hanteiRow.KyuyoKeisanKbn = NkyKyuyoKind.Normal) _
              On calcTargetYM Equals CInt(kakotsukiRow("KintaiCalcTargetYM")) _
              And kyuyoKeisanKbn Equals CInt(kakotsukiRow.KyuyoKeisanKbn) _
              And beforShoriYM Equals CInt(kakotsukiRow("BeforShoriYM"))
              Join kyuyoKintaiRow In kyuyoKintaiData.AsEnumerable.Where(Function(kintaiRow) CStr(kintaiRow("KyuyoKomokuCode")) = "INZA37") _
              On kyuyoKomokuCode Equals CStr(kyuyoKintaiRow("KyuyoKomokuCode")) _
              And kyuyoKomokuCdBranchNo Equals CInt(kyuyoKintaiRow("KyuyoKomokuCdBranchNo"))
              Join kyuyoKomokuZokuseiRow In kyuyoKomokuZokuseiData.AsEnumerable.Where(Function(zokuseiRow) CStr(zokuseiRow("KyuyoKomokuZokuseiCode")) = "A45") _
              On CStr(kyuyoKintaiRow("KyuyoKomokuCode")) Equals CStr(kyuyoKomokuZokuseiRow("KyuyoKomokuCode")) _
              And CStr(kyuyoKintaiRow("KyuyoKomokuCdBranchNo")) Equals CStr(kyuyoKomokuZokuseiRow("KyuyoKomokuCdBranchNo"))
              Where kyuyoKomokuCode.Trim.Length >= 6).ToList.ForEach(
                  Sub(row)
                      ' 「1つ前の処理年月」の項目に、「処理月 - 1」を格納する
                      row.kyuyoCalcKintaiRow("BeforShoriYM") = row.beforShoriYM

                      ' 処理終了インジケータ更新
                      Me.UpdateLogSummaryIndicator(GetTargetYMAfter(row.calcTargetYM))
                  End Sub)

        ' DBデータコミット
        kyuyoCalcKintaiData.AcceptChanges()

    End Sub
#End Region

#End Region
#End Region


End Class
