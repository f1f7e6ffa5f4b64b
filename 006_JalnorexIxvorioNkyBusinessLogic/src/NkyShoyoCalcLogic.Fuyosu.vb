' Sets the 取得扶養者数_上 count on the past-bonus judgement rows that match each bonus calculation row.
' A LINQ query does the matching. It links bonus rows to judgement rows for the month derived from
' the application date, using staff ID, appointment category and revision date. It keeps only
' staff with an employee record on that date, and left-joins spouse and dependant records for the
' same date. Results are grouped by position allowance and the three key fields, and the judgement
' rows are written in place.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region " t_給与集計更新処理 "

#Region " 扶養数更新 "

    ''' <summary>
    ''' 扶養数の更新処理.
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト情報</param>
    ''' <param name="shoyoCalcData">給与計算用データ</param>
    ''' <param name="tekiyoDate">適用日</param>
    ''' <param name="kakotsukiData">過去賞与データ</param>
    ''' <param name="shainInfoData">社員基本データ</param>
    ''' <param name="shainHaigushaData">配偶者データ</param>
    ''' <param name="shainFuyoshaData">扶養者データ</param>
    ''' <remarks></remarks>
    Private Sub UpdateFuyosu(ByVal userContext As NkyUserContextData, _
                              ByVal shoyoCalcData As Nky.Data.NkyShoyoCalcData.T_NkyShoyoCalcDataTable, _
                              ByVal tekiyoDate As String, _
                              ByVal kakotsukiData As Nky.Data.CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                              ByVal shainInfoData As Nky.Data.NkyShainInfoData.M_NkyShainInfoDataTable, _
                              ByVal shainHaigushaData As Nky.Data.NkyShainHaigushaData.M_NkyShainHaigushaDataTable, _
                              ByVal shainFuyoshaData As Nky.Data.NkyShainFuyoshaData.M_NkyShainFuyoshaDataTable)

        'ロジッククラスのインスタンス生成
        Dim kyuyoCalcLgc As New NkyKyuyoCalcLogic

        'Linqの結果を取得
        Dim sqlQuery = From tShoyoData In shoyoCalcData _
                        Join kakoT In (From CData In kakotsukiData _
                                       Where CData.対象年月 _
                                             = DataUtilLogic.RekijunYearMonth(tekiyoDate, 1, 3)) _
                          On tShoyoData.職員ID Equals kakoT.職員ID _
                         And tShoyoData.任免発令区分 Equals kakoT.任免発令区分 _
                         And tShoyoData.給与改定等年月日 Equals kakoT.給与改定等年月日 _
                        Group Join shainInfoT In (From tData In shainInfoData _
                                                  Where tData.対象日 = tekiyoDate _
                                                  ) On tShoyoData.職員ID Equals shainInfoT.職員ID Into shainInfoTList = Group _
                        From tShainData In shainInfoTList _
                        Group Join tHaigusha In (From tData In shainHaigushaData _
                                                 Where tData.対象日 = tekiyoDate _
                                                 ) On tShainData.職員ID Equals tHaigusha.職員ID Into haigushaList = Group _
                        From tHaigushaData In haigushaList.DefaultIfEmpty _
                        Group Join tFuyoTable In (From tData In shainFuyoshaData _
                                                  Where tData.対象日 = tekiyoDate _
                                                  ) On tShainData.職員ID Equals tFuyoTable.職員ID Into fuyosyaList = Group _
                        From tFuyoshaData In fuyosyaList.DefaultIfEmpty _
                        Group By tShoyoData.役職加算額 _
                               , tShoyoData.職員ID _
                               , tShoyoData.任免発令区分 _
                               , tShoyoData.給与改定等年月日 _
                        Into KariKaisu = Group

        ' Runs the lambda once per group, so leaving the lambda ends only the current group and
        ' the next group is still processed.
        sqlQuery.ToList().ForEach( _
        Sub(row)

            ' Each item is one joined row, so several spouse or dependant rows for one staff
            ' member yield several items that point at the same judgement row.
            For Each targetShoyoRow In row.KariKaisu
                Dim targetRowNkyHanteiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow = targetShoyoRow.kakoT
                ' Nothing here means the dependant left join found no record for this staff member
                ' on the application date.
                Dim targetRowShainFuyosha As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = targetShoyoRow.tFuyoshaData

                '扶養者データがない場合
                If targetRowShainFuyosha Is Nothing Then
                    ' With no dependant, the group's position allowance decides the value. For
                    ' example, an allowance of 3000 gives C_SetFuyosu and an allowance of 0 gives
                    ' 0. This is the only path that writes 0.
                    If row.役職加算額 <> 0 Then
                        targetRowNkyHanteiData.取得扶養者数_上 = CCommon.C_SetFuyosu
                    Else
                        targetRowNkyHanteiData.取得扶養者数_上 = 0
                    End If

                    ' Leaves the lambda, not UpdateFuyosu, so the remaining items of this group
                    ' are skipped while later groups continue.
                    Exit Sub
                End If
                ' When a dependant record exists, the count is set to C_SetFuyosu whatever the
                ' position allowance is.
                targetRowNkyHanteiData.取得扶養者数_上 = CCommon.C_SetFuyosu

            Next

        End Sub)


        ' Commits pending changes on the bonus calculation table only. The judgement rows edited
        ' above belong to a different table and keep their modified state.
        shoyoCalcData.AcceptChanges()

    End Sub

#End Region

#End Region

End Class
