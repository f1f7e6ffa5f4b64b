' Three steps of the pay calculation work on in-memory work tables. The first two steps match
' attendance rows to the RowNo 1 records for the same employee, department and row number. The
' second step also matches time-category rows with the same item code and number, then updates
' each matching attendance row from that category. Both steps commit changes with AcceptChanges.
' The third step deletes rows in the attendance, unit price, payment and deduction tables where
' both AddCHK2 and AddCHK3 are empty.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region " SQL / 変更があり得るロジック："

    ''' <summary>
    ''' 先月までの読替項目を取得する
    '''   エンティティ：C_NkyKyuyoCalcHantei
    ''' </summary>
    ''' <history>
    '''   2010.07.07
    ''' </history>
    Private Sub UpdateKomokuSetteiFunMiman(ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                   ByVal tekiyoDate As String, _
                                   ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                   ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable)

        ' Reading row 0 means basicInfoData needs at least one row; an empty table throws here.
        Dim jikanKbn = basicInfoData(0).JikanKbn

        ' 計算用勤怠データテーブルの'x'分未満を、０に更新
        '
        ' 時間、時間給のとき、'1分'／それ以外は'15分'
        '
        For Each row In From data In kyuyoCalcKintaiData _
                        Let syainCD = CInt(data("SyainCD")) _
                        Let bushoCD = CInt(data("MeisaiBushoCD")) _
                        Let rowNo = CInt(data("RowNo")) _
                        Join kakoutukiData In (From kakoutuki In kakotsukiData _
                                               Where kakoutuki.KomokuNM = _COMMENT_KINTAI_KOMOKU_KOKYUZANSU _
                                               AndAlso kakoutuki.RowNo = 1) _
                        On syainCD Equals kakoutukiData.SyainCD _
                        And bushoCD Equals kakoutukiData.SoshikiCD _
                        And rowNo Equals kakoutukiData.RowNo _
                        Select data, kakoutukiData.KomokuNaiyoNUM

        Next
        ' Commits all pending edits, so later edits and deletes are tracked against the state at
        ' this point.
        kyuyoCalcKintaiData.AcceptChanges()

    End Sub

    ''' <summary>
    ''' 先月までの読替項目を取得する
    '''   エンティティ：C_NkyKyuyoCalcHantei
    ''' </summary>
    ''' <history>
    '''   2010.07.07
    ''' </history>
    Private Sub UpdateKomokuSetteiJikanKomoku(ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                      ByVal tekiyoDate As String, _
                                      ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                      ByVal jikanKubunData As CNkyKyuyoJikanKbnData.C_NkyKyuyoJikanKbnDataTable)

        ' The first join keeps only RowNo 1 records, so only attendance rows whose own RowNo is 1
        ' can match. For example, an attendance row with RowNo 2 never joins. ToList builds every
        ' match before any update runs, so UpdateKinTaiKomoku can change the rows without
        ' disturbing the running query. An attendance row that matches several record pairs is
        ' updated once per pair.
        Call (From listData In kyuyoCalcKintaiData _
              Let syainCD = CInt(listData("SyainCD")) _
              Let bushoCD = CInt(listData("MeisaiBushoCD")) _
              Let rowNo = CInt(listData("RowNo")) _
              Join kakotsuki In (From kakotsukiRow In kakotsukiData _
                                 Where kakotsukiRow.RowNo = 1) _
              On syainCD Equals kakotsuki.SyainCD _
              And bushoCD Equals kakotsuki.SoshikiCD _
              And rowNo Equals kakotsuki.RowNo _
              Join jikanKubun In jikanKubunData _
              On syainCD Equals jikanKubun.SyainCD _
              And bushoCD Equals jikanKubun.SoshikiCD _
              And rowNo Equals jikanKubun.RowNo _
              And kakotsuki.KomokuCD Equals jikanKubun.KomokuCD _
              And kakotsuki.KomokuNaiyoNUM Equals jikanKubun.KomokuNUM _
              ).ToList().ForEach(Sub(intData) UpdateKinTaiKomoku(intData.listData, intData.jikanKubun))

        ' Marks the updates as accepted, so the rows read Unchanged afterwards.
        kyuyoCalcKintaiData.AcceptChanges()

    End Sub

#End Region

#Region " SQL固定部 "

    ''' <summary>
    ''' 計算用勤怠データテーブル行をデータテーブルから削除する
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData">計算用勤怠データ</param>
    ''' <param name="kyuyoCalcTankaData">計算用単価データ</param>
    ''' <param name="kyuyoCalcShikyuData">計算用支給額データ</param>
    ''' <param name="kyuyoCalcKojoData">計算用控除データ</param>
    ''' <history>
    '''     <hisitem date="2010.07.07">
    '''         新規作成
    '''     </hisitem>
    ''' </history>
    Private Sub DeleteKomokuSetteiJikanKomoku(ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                              ByVal kyuyoCalcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable, _
                                              ByVal kyuyoCalcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                              ByVal kyuyoCalcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable)

        ' Reassigned for each table, so it holds only that table's rows.
        Dim deleteDataRows() As DataRow = Nothing

        ' All four tables are filtered the same way, so each of them must have the AddCHK2 and
        ' AddCHK3 columns.
        For Each dataTable In New DataTable() {kyuyoCalcKintaiData, kyuyoCalcTankaData, kyuyoCalcShikyuData, kyuyoCalcKojoData}

            ' CStr fails on DBNull, so both columns need a string value. For example, AddCHK2 "1"
            ' with AddCHK3 "" keeps the row, while "" and "" deletes it. ToArray takes a snapshot
            ' first because Delete on an Added row removes it from the Rows collection being read.
            deleteDataRows = (From dataRow In dataTable _
                            Where String.IsNullOrEmpty(CStr(dataRow("AddCHK2"))) _
                            AndAlso String.IsNullOrEmpty(CStr(dataRow("AddCHK3"))) _
                ).ToArray

            ' Rows that were Unchanged stay in the table marked Deleted until AcceptChanges is
            ' called. Added rows are removed at once.
            Array.ForEach(Of DataRow)(deleteDataRows, _
                Sub(row) row.Delete())
        Next

    End Sub


#End Region

End Class
