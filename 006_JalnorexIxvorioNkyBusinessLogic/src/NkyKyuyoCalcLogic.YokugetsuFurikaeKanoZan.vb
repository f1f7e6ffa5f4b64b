' Splits a paid-leave consumption between the detail row of the grant month and the detail row of
' the following carry-over month, for each employee and pay month. The query first selects
' paid-leave attendance rows (code "1"). It pairs them by working day with judgement rows that
' have the same code and a negative Teate3, then with that month's detail rows for the employee,
' with paid-leave attendance of the same month, and with employee info that is valid on tekiyoDate
' and has a nonzero KyuyoFrequency. For each match, the loop finds two detail rows by moving the
' month back by KyuyoFrequency−1 and by KyuyoFrequency. It then divides the consumption time
' between them with Min and GetShoubi.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Math

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "実行テーブル作成：有給休暇管理テーブル"

    ''' <summary>
    ''' 有給休暇期間から月末日付を判定し、その際に付与されていた有給休暇の有給振替可能残を計算します。
    ''' </summary>
    ''' <param name="tekiyoDate">処理実行月</param>
    ''' <param name="calcKintaiData">計算対象勤怠データ</param>
    ''' <param name="kakotsukiData">計算結果判定情報</param>
    ''' <param name="calcData">月別計算実績データ</param>
    ''' <param name="shainInfoData">社員情報データ</param>
    ''' <param name="basicInfoData">基本情報データ</param>
    Private Sub UpdateYokugetsuFurikaeKanoZan(ByVal tekiyoDate As String, _
                           ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                           ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                           ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                           ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                           ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable)

        '有給休暇換算を行う時間を求める
        Dim yokyuKanzanJikan As Decimal = GetYuukyuKanzanJikan(basicInfoData)

        '勤怠単位で計算日を取得
        Dim filteredList As List(Of DataRow) = calcKintaiData.AsEnumerable.Where(Function(r)
                                                                                     '"1"・・・有給休暇
                                                                                     If r.Item("KintaiType_Cd").ToString = "1" Then
                                                                                         ' The code is compared as text through ToString, so
                                                                                         ' only rows whose KintaiType_Cd reads exactly "1"
                                                                                         ' pass; a DBNull cell becomes an empty string and is
                                                                                         ' dropped.
                                                                                         Return True
                                                                                     Else
                                                                                         ' Later joins k3 to k6 filter this list again by the
                                                                                         ' same code, so they see exactly the rows kept here.
                                                                                         Return False
                                                                                     End If
                                                                                 End Function).ToList

        '有給休暇期間から月末日付を判定し、その際に付与されていた有給休暇の有給振替可能残を計算する
        '振替休出の場合
        Dim targetList = (From kintai In calcKintaiData _
                          Join hantei In kakotsukiData.AsEnumerable.Where(Function(r) r.KintaiType_Cd.Equals("1") AndAlso r.Teate3 < 0) _
                              On CDate(kintai.Item("RoudouDate")).Year Equals CDate(hantei.RoudouDate).Year _
                              And CDate(kintai.Item("RoudouDate")).Month Equals CDate(hantei.RoudouDate).Month _
                              And CDate(kintai.Item("RoudouDate")).Day Equals CDate(hantei.RoudouDate).Day _
                          Group Join meisai In calcData _
                              On CInt(hantei.ShainNum) Equals CInt(meisai.ShainNum) _
                              And CDate(kintai.Item("RoudouDate")).Year Equals CDate(meisai.TargetDate).Year _
                              And CDate(kintai.Item("RoudouDate")).Month Equals CDate(meisai.TargetDate).Month _
                              Into meisaiGroup = Group _
                          From meisaiRow In meisaiGroup _
                          Group Join k2 In calcKintaiData.AsEnumerable.Where(Function(r) r.Item("KintaiType_Cd").ToString.Equals("1")) _
                              On CInt(meisaiRow.ShainNum) Equals CInt(k2.Item("ShainNum")) _
                              And CDate(kintai.Item("RoudouDate")).Year Equals CDate(k2.Item("RoudouDate")).Year _
                              And CDate(kintai.Item("RoudouDate")).Month Equals CDate(k2.Item("RoudouDate")).Month _
                              Into kintaiGroup2 = Group _
                          From kintai2 In kintaiGroup2 _
                          Group Join k3 In filteredList.Where(Function(r) r.Item("KintaiType_Cd").ToString.Equals("1")) _
                              On CInt(meisaiRow.ShainNum) Equals CInt(k3.Item("ShainNum")) _
                              And CDate(kintai.Item("RoudouDate")).Year Equals CDate(k3.Item("RoudouDate")).Year _
                              And CDate(kintai.Item("RoudouDate")).Month Equals CDate(k3.Item("RoudouDate")).Month _
                              Into kintaiGroup3 = Group _
                          From kintai3 In kintaiGroup3 _
                          Group Join k4 In filteredList.Where(Function(r) r.Item("KintaiType_Cd").ToString.Equals("1")) _
                              On CInt(meisaiRow.ShainNum) Equals CInt(k4.Item("ShainNum")) _
                              And CDate(kintai.Item("RoudouDate")).Year Equals CDate(k4.Item("RoudouDate")).Year _
                              And CDate(kintai.Item("RoudouDate")).Month Equals CDate(k4.Item("RoudouDate")).Month _
                              Into kintaiGroup4 = Group _
                          From kintai4 In kintaiGroup4 _
                          Group Join k5 In filteredList.Where(Function(r) r.Item("KintaiType_Cd").ToString.Equals("1")) _
                              On CInt(meisaiRow.ShainNum) Equals CInt(k5.Item("ShainNum")) _
                              And CDate(kintai.Item("RoudouDate")).Year Equals CDate(k5.Item("RoudouDate")).Year _
                              And CDate(kintai.Item("RoudouDate")).Month Equals CDate(k5.Item("RoudouDate")).Month _
                              Into kintaiGroup5 = Group _
                          From kintai5 In kintaiGroup5 _
                          Group Join k6 In filteredList.Where(Function(r) r.Item("KintaiType_Cd").ToString.Equals("1")) _
                              On CInt(meisaiRow.ShainNum) Equals CInt(k6.Item("ShainNum")) _
                              And CDate(kintai.Item("RoudouDate")).Year Equals CDate(k6.Item("RoudouDate")).Year _
                              And CDate(kintai.Item("RoudouDate")).Month Equals CDate(k6.Item("RoudouDate")).Month _
                              Into kintaiGroup6 = Group _
                          From kintai6 In kintaiGroup6 _
                          Group Join shain In shainInfoData.AsEnumerable.Where(Function(s) CDate(tekiyoDate) >= s.ShainKaishiDate AndAlso CDate(tekiyoDate) <= s.ShainStopDate) _
                              On CInt(meisaiRow.ShainNum) Equals CInt(shain.ShainNum) _
                              Into shainGroup = Group _
                          From shainRow In shainGroup _
                          Where shainGroup IsNot Nothing AndAlso shainGroup.Count > 0 AndAlso shainRow.KyuyoFrequency <> 0)

        ' Each From over a group flattens it like an inner join, so a detail row survives only if
        ' every joined group (paid-leave attendance, employee info) has a match. One result is
        ' produced per combination of joined rows, so the same detail and employee pair can reach
        ' this loop more than once.
        targetList.ToList.ForEach(Sub(r)
                                      ' The consumption-month row is the employee's detail row
                                      ' whose TargetDate text equals the current TargetDate moved
                                      ' back KyuyoFrequency−1 months, formatted yyyy/MM. With a
                                      ' frequency of 3, a June target looks up April; with a
                                      ' frequency of 1 it is the same month.
                                      Dim updRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = calcData.Where(Function(c) c.ShainNum.Equals(r.meisaiRow.ShainNum) _
                                                                                                 AndAlso c.TargetDate.Equals(DateAdd(DateInterval.Month, -r.shainRow.KyuyoFrequency + 1, CDate(r.meisaiRow.TargetDate)).ToString("yyyy/MM"))).FirstOrDefault()

                                      '該当データがない場合、次の処理へ
                                      If updRow Is Nothing Then
                                          ' Return inside the lambda ends only this element, so
                                          ' ForEach moves on to the next match.
                                          Return
                                      End If

                                      ' Moving back the full frequency lands one month before the
                                      ' consumption row. With a frequency of 3 and a June target
                                      ' this gives March, the month whose transferable remainder
                                      ' is drawn on first.
                                      Dim monthNum As Integer = -r.shainRow.KyuyoFrequency

                                      '当月付与分明細行
                                      Dim updOtsukiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = calcData.Where(Function(c) c.ShainNum.Equals(r.meisaiRow.ShainNum) _
                                                                                                       AndAlso c.TargetDate.Equals(DateAdd(DateInterval.Month, monthNum, CDate(r.meisaiRow.TargetDate)).ToString("yyyy/MM"))).FirstOrDefault
                                      '該当データがない場合、次の処理へ
                                      If updOtsukiRow Is Nothing Then Return
                                      '消費月(C)明細行は上で判定済み
                                      Dim updShoubi As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = updRow
                                      ' The grant-month share starts at zero and is filled in only
                                      ' after both detail rows have been found.
                                      Dim otsukiShoubi As Decimal = 0
                                      ' This holds the hours charged to the grant month, taken
                                      ' from the smaller of its available remainder and the
                                      ' consumption.
                                      Dim otsukiShoubiJikan As Decimal = 0
                                      ' This is the row overload of GetShoubi, applied to the
                                      ' consumption-month row. Its result is added to the grant
                                      ' month's remainder before the Min below.
                                      Dim minusShoubi As Decimal = GetShoubi(updShoubi)
                                      ' This starts as the full ShoubiTime of the consumption row.
                                      ' The hours charged to the grant month are subtracted from
                                      ' it to leave the carry-over part.
                                      Dim tmpShoubiTime As Decimal = updShoubi.ShoubiTime

                                      '<付与月計算>
                                      '付与月消費時間
                                      otsukiShoubiJikan = Min(updOtsukiRow.YuukyuFurikaeKanoZan + minusShoubi, updShoubi.YuukyuShoubiTime)
                                      ' The grant month takes the smaller of (its
                                      ' YuukyuFurikaeKanoZan + minusShoubi) and the consumption
                                      ' row's YuukyuShoubiTime. For example, a sum of 6 against a
                                      ' YuukyuShoubiTime of 8 charges 6 hours here, and GetShoubi
                                      ' converts those hours into the grant-month amount.
                                      otsukiShoubi = GetShoubi(otsukiShoubiJikan)

                                      '繰越月(C)消費時間計算時間(付与月消費に充てる時間の残）
                                      tmpShoubiTime = tmpShoubiTime - otsukiShoubiJikan
                                      ' The carry-over part is what the grant month did not
                                      ' absorb: a ShoubiTime of 8 less 6 charged above leaves 2.
                                      ' minusShoubi is recomputed from this value before the clamp
                                      ' to zero on the next line, so a negative remainder reaches
                                      ' GetShoubi unchanged.
                                      minusShoubi = GetShoubi(tmpShoubiTime)

                                      '繰越月(C)消費時間計算時間がマイナスの時は繰越月の消費時間は０となる
                                      If tmpShoubiTime < 0 Then tmpShoubiTime = 0
                                  End Sub)

    End Sub

#End Region

End Class
