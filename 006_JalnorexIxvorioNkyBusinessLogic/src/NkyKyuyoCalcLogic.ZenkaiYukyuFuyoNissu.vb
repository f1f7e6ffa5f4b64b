' Recalculates each employee's previous paid-leave grant days when payroll is run for a given
' applicable date. A single query pairs employee rows with their past judgement rows, payroll
' rows, pay-date rows that have a contract end date, and attendance rows. Each match then adds
' that attendance row's grant days to the employee row. The first match for each employee resets
' the value to the recorded grant days. All changes are committed to the employee table at the
' end.
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiKintaiData

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library

Imports Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyubiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase


#Region " 有給付与日数更新処理"

    ''' <summary>
    ''' 社員情報付与日数を更新する
    ''' </summary>
    ''' <param name="shainInfoData"></param>
    ''' <param name="tekiyoDate"></param>
    ''' <remarks></remarks>
    Private Sub UpdateShainZenkaiYukyuFuyoNissu( _
            ByVal shainInfoData As M_NkyShainInfoDataTable, _
            ByVal tekiyoDate As String, _
            ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable, _
            ByVal kyuyoCalcData As T_NkyKyuyoMeisaiDataTable, _
            ByVal shainKyuyoShikyubiData As M_NkyShainKyuyoShikyubiDataTable, _
            ByVal kyuyoCalcKintaiData As T_NkyKyuyoMeisaiKintaiDataTable)

        ' Because the attendance group join is flattened with a second From, it acts as an inner
        ' join: a payroll row with no attendance rows produces no result. A payroll row with three
        ' attendance rows produces three results. The filter keeps only rows whose MonthKijunNissu
        ' equals characters five and six of tekiyoDate, and whose contract end date is earlier
        ' than tekiyoDate. Both dates are parsed as integers, so they must be numeric digit
        ' strings in the same format. For example, 20240415 > 20240331 passes with month "04".
        Dim targetList = (From _shainRow In shainInfoData _
                          Join _kakoRow In kakotsukiData.AsEnumerable().Where(Function(r As C_NkyKyuyoCalcHanteiRow) r.LastYearMonInpDate = String.Empty) _
                          On _shainRow.BumonCd1 Equals _kakoRow.BumonCd1 And _shainRow.ShainNo Equals _kakoRow.ShainNo _
                          Join _kakoKyuyoData In kyuyoCalcData _
                          On _kakoRow.KyuyoCalcKey Equals _kakoKyuyoData.KyuyoCalcKey _
                          Join _shainKyuyoShikyubiData In shainKyuyoShikyubiData.AsEnumerable().Where(Function(r As M_NkyShainKyuyoShikyubiRow) r.MuKeiyakuEndDate <> String.Empty) _
                          On _kakoKyuyoData.ShainNo Equals _shainKyuyoShikyubiData.ShainNo And _
                             _kakoKyuyoData.SystemShoriYM Equals _shainKyuyoShikyubiData.ShoriNendo And _
                             _kakoKyuyoData.TsukiNo Equals _shainKyuyoShikyubiData.ShoriGetsudo _
                          Group Join _kyuyoCalcKintaiRow In CType(kyuyoCalcKintaiData, DataTable).AsEnumerable().Where(Function(r As DataRow) r.Item("KyuyoCalcKey").ToString() <> String.Empty) _
                          On _kakoKyuyoData.ShainNo Equals CInt(_kyuyoCalcKintaiRow.Item("ShainNo")) And _
                             _kakoKyuyoData.SystemShoriYM Equals CInt(_kyuyoCalcKintaiRow.Item("SystemShoriYM")) And _
                             _kakoKyuyoData.TsukiNo Equals CInt(_kyuyoCalcKintaiRow.Item("TsukiNo")) _
                          Into LKKyuyoCalcKintai = Group _
                          From KyuyoCalcKintaiDataDataRow In LKKyuyoCalcKintai _
                          Where _kakoRow.MonthKijunNissu = Mid(tekiyoDate, 5, 2) And _
                                Integer.Parse(tekiyoDate) > Integer.Parse(_shainKyuyoShikyubiData.MuKeiyakuEndDate)).ToList()

        ' Tracks which employee rows have already been reset. The same employee row can appear in
        ' several results.
        Dim resetShainRows As New HashSet(Of DataRow)

        targetList.ForEach(Sub(shainRow)
                               ' A new calculation object is made for each result. It is used only
                               ' to get the start and end dates.
                               Dim tekiyoTearaiLogic As New NkyZennenChoseiKeisanLogic
                               Dim AryStartEndDate As String()
                               Dim startDate As String
                               Dim endDate As String

                               ' 開始終了日を求める
                               AryStartEndDate = tekiyoTearaiLogic.GetStartEndDate(shainRow._kakoRow.SystemShoriYM, _
                                                                                   shainRow._kakoRow.TsukiNo, _
                                                                                   shainRow._kakoKyuyoData)

                               ' The returned array is read at positions 0 and 1, so
                               ' GetStartEndDate must return at least two elements.
                               startDate = AryStartEndDate(0)
                               endDate = AryStartEndDate(1)

                               ' 　開始終了のいずれかがNULLだったら最初の戻る
                               If startDate Is Nothing OrElse endDate Is Nothing Then
                                   '次のレコードへ
                                   Return

                               End If

                               ' The value is reset to the recorded grant days before the
                               ' attendance days are added. It is reset only once per employee,
                               ' so the days of every attendance row are added.
                               If resetShainRows.Add(shainRow._shainRow) Then
                                   ' For example, with FuyoNissu 10 and two attendance rows giving
                                   ' 2 and 3 days, the stored value becomes 10 on the first pass,
                                   ' then 12, then 15.
                                   shainRow._shainRow.ZenkaiYukyuFuyoNissu = CType(shainRow._kakoRow.FuyoNissu, String)
                               End If

                               ' Each result carries exactly one attendance row because of the
                               ' flattening in the query.
                               Dim kyuyoCalcKintaiDataRow As DataRow = shainRow.KyuyoCalcKintaiDataDataRow

                               ' The stored string is converted with CInt, so it must hold a whole
                               ' number. The date passed on is built from the year and month of
                               ' SystemShoriYM and the first two characters of TsukiNo, for
                               ' example "2024/04/01" from 202404 and "01". DateTime.Parse throws
                               ' if these do not form a valid date.
                               shainRow._shainRow.ZenkaiYukyuFuyoNissu = CType(CInt(shainRow._shainRow.ZenkaiYukyuFuyoNissu) + _
                                                                     GetYukyuFuyoNissuFromKyuyoCalcKintai(DateTime.Parse(kyuyoCalcKintaiDataRow.Item("SystemShoriYM").ToString().Substring(0, 4) & "/" & kyuyoCalcKintaiDataRow.Item("SystemShoriYM").ToString().Substring(4, 2) & "/" & kyuyoCalcKintaiDataRow.Item("TsukiNo").ToString().Substring(0, 2)), _
                                                                                                          kyuyoCalcKintaiDataRow.Item("TekiyoStartDate").ToString(), _
                                                                                                          kyuyoCalcKintaiDataRow.Item("TekiyoEndDate").ToString(), _
                                                                                                          kyuyoCalcKintaiDataRow.Item("DataKubun").ToString(), _
                                                                                                          kyuyoCalcKintaiDataRow.Item("KyuyoCalcKey").ToString(), _
                                                                                                          kyuyoCalcKintaiDataRow.Item("KintaiCd").ToString()), Integer)
                           End Sub)

        ' This sets every changed row in the employee table back to Unchanged. After it runs, the
        ' new values no longer appear as pending modifications.
        shainInfoData.AcceptChanges()

    End Sub

#End Region


End Class
