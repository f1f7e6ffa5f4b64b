' Copies the current taxable, non-taxable, wage and bonus amounts from the monthly aggregate rows
' onto the matching payroll statement rows, and stores each statement's provisional total payment.
' Statement rows are inner-joined to aggregate rows whose InvalidFlag is Enable on KihuYM,
' KaishaCD and ShainNO, so statement rows without a match are left unchanged. For each match, the
' payment item rows returned by GetShikyuList are summed. AcceptChanges then marks every statement
' row as unchanged, so the new values no longer appear as pending changes.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase


#Region "Privateメソッド"

    ''' --- COMMENT -------------------------------------------------------------
    ''' <summary>
    ''' [給与明細データを課税・非課税・賃金・賞与・仮支給額[総支給額]に設定する処理]
    ''' </summary>
    ''' <param name="kyuyoCalcData">支給項目を集計する給与明細データ</param>
    ''' <param name="kakotsukiData">順次計算用過月[月別集計]</param>
    ''' <param name="kyuyoCalcShikyuData">支給項目[給与明細支給データ]</param>
    ''' -------------------------------------------------------------------------
    Private Sub UpdateKyuyoCalcKazeiHikazeiChinginSHoshuShiharaiTotalShikyu( _
        ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
        ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
        ByVal kyuyoCalcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable)

        'Queryで給与明細と順次計算用過月の紐付け作成
        Dim dataIndexList = (From joinData In kyuyoCalcData _
                             Join answerData In (From kakotsukiRow In kakotsukiData _
                                                 Where kakotsukiRow.InvalidFlag = InvalidFlag.Enable) _
                             On joinData.KihuYM Equals answerData.KihuYM _
                             And joinData.KaishaCD Equals answerData.KaishaCD _
                             And joinData.ShainNO Equals answerData.ShainNO).ToList

        '作成したQueryから給与明細の日付を取得してループする
        dataIndexList.ForEach( _
             Sub(dateData)

                 '[給与明細支給データ]から対象データを抽出
                 Dim kyuyoShikyuDataNkyIndex = GetShikyuList(kyuyoCalcShikyuData, dateData.joinData.KojinNo, dateData.joinData.KihuYM, dateData.joinData.KaishaCD, dateData.joinData.ShainNO)

                 '変数初期化
                 Dim shikyuSum As Decimal = Decimal.Zero

                 '給与明細支給データを１つづつ計算する処理
                 kyuyoShikyuDataNkyIndex.ForEach( _
                     Sub(kyuyoCalcShikyuRow)
                         '仮支給額[総支給額]の計算
                         shikyuSum = shikyuSum + _
                         kyuyoCalcShikyuRow.ShikyuKingaku

                     End Sub)

                 ' The payment sum was built from the item rows just above: items of 1000 and 500
                 ' give 1500, and no item rows give zero. If two enabled aggregate rows match the
                 ' same statement, the statement is processed twice and the later match's values
                 ' remain.
                 dateData.joinData.KazeiKin = dateData.answerData.CurrentKazeiKin
                 ' The non-taxable amount comes from the same aggregate row as the taxable amount.
                 dateData.joinData.HiKazeiKin = dateData.answerData.CurrentHiKazeiKin

                 ' The wage amount is taken as it stands, with no recalculation from the payment
                 ' items.
                 dateData.joinData.ChinginKin = dateData.answerData.CurrentChinginKin
                 ' The bonus amount is likewise a direct copy of the aggregate row's current
                 ' value.
                 dateData.joinData.ShoyoKin = dateData.answerData.CurrentShoyoKin

                 '仮支給額[総支給額]を設定
                 dateData.joinData.KariShikyuKingaku = shikyuSum

             End Sub)

        'データを保存
        kyuyoCalcData.AcceptChanges()

    End Sub

#End Region

End Class
