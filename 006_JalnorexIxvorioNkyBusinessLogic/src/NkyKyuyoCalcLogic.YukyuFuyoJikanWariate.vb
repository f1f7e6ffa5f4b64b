' Fills in paid-leave hours on the payroll attendance detail table and matches its rows to
' attendance master items, as two private steps of the payroll calculation. The first step joins
' each attendance row to the active judgment row, the payroll detail, the employee payday row and
' the employee info rows for the same employee, closing date and payday. For rows flagged as paid
' leave, it copies the payday row's granted hours into the attendance row. The second step pairs
' attendance rows with master items of work category "4" and branches on each item's management
' basis. Both steps end with AcceptChanges, so the rows' edits are committed and RowState no
' longer reports them as modified.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Common.BusinessLogic.DateCalc
Imports Jalnorex.Ixvorio.Common.BusinessLogic

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "給与計算（キャッシュ用）"
    ''' <summary>
    ''' 給与計算（キャッシュ用）
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData">給与用勤怠データ</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kakotsukiData">当月給与判定マスタデータ</param>
    ''' <param name="kyuyoCalcData">給与明細データ</param>
    ''' <remarks></remarks>
    Private Sub UpdateKomokuSetteiYukyuFuyoJikanWariate(
        ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable _
       , ByVal tekiyoDate As String _
       , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
       , ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
       , ByVal shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable _
       , ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable _
       )

        '社員IDおよび給与締日別に給与明細・社員給与支給日・社員情報と結合
        Call (From kyuyoCalcKintai In kyuyoCalcKintaiData.AsEnumerable() _
         Let shainId = kyuyoCalcKintai.Field(Of Integer)("ShainId") _
         Let kyuyoShimeDate = kyuyoCalcKintai.Field(Of Integer)("KyuyoShimeDate") _
         Let kyuyoShikyubi = kyuyoCalcKintai.Field(Of Integer)("KyuyoShikyubi") _
         Let kinmuKeitaiCategory = kyuyoCalcKintai.Field(Of String)("KinmuKeitaiCategory") _
         Let kintaiKomoku = kyuyoCalcKintai.Field(Of String)("KintaiKomoku") _
         Let isYukyu = (kyuyoCalcKintai.Field(Of String)("YukyuFlg") = "1") _
         Join kakotsuki In kakotsukiData.Where(Function(row) row.RemoveFlg = 0) _
         On shainId Equals kakotsuki.ShainId _
         And kyuyoShimeDate Equals kakotsuki.KyuyoShimeDate _
         And kyuyoShikyubi Equals kakotsuki.KyuyoShikyubi _
         Join kyuyoMeisai In kyuyoCalcData.AsEnumerable() _
         On shainId Equals kyuyoMeisai.ShainId _
         Join shainKyuyoShikyubi In shainKyuyoShikyubiData.AsEnumerable() _
         On shainId Equals shainKyuyoShikyubi.ShainId _
         And kyuyoShimeDate Equals shainKyuyoShikyubi.KyuyoShimeDate _
         And kyuyoShikyubi Equals shainKyuyoShikyubi.KyuyoShikyubi _
         Join shainInfo In shainInfoData.AsEnumerable().Where(Function(row) row.RemoveFlg = 0 AndAlso row.TekiyoDate <= tekiyoDate) _
         On shainId Equals shainInfo.ShainId _
         And kyuyoShimeDate Equals shainInfo.KyuyoShimeDate).
        Where(Function(row) row.kakotsuki IsNot Nothing AndAlso
                  row.kyuyoMeisai IsNot Nothing AndAlso
                  row.kyuyoMeisai.KyuyoShimeDate = row.kyuyoShimeDate AndAlso
                  row.kyuyoMeisai.KyuyoShikyubi = OrderedLogic.CalcNextWorkStartDate(row.kakotsuki.ShimeDate, AddressOf Me.CalcNextYMD)).
        ToList().ForEach(
        Sub(item)

            '有給の場合、有給付与時間を割り当てる
            If item.isYukyu Then
                ' The Where clause above keeps only detail rows whose closing date matches and
                ' whose payday equals the date that OrderedLogic.CalcNextWorkStartDate returns for
                ' the judgment row's closing date. Each further match, such as two employee info
                ' rows dated on or before tekiyoDate, produces another item that repeats this
                ' assignment, so the value from the last enumerated match is the one that stays.
                item.kyuyoCalcKintai("YukyuFuyoJikan") = item.shainKyuyoShikyubi.YukyuFuyoJikan
            End If

        End Sub
        )

        'DataTableを受け入れる
        kyuyoCalcKintaiData.AcceptChanges()

    End Sub
#End Region

#Region "給与計算（キャッシュ用）"
    ''' <summary>
    ''' 給与計算（キャッシュ用）
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData">給与用勤怠データ</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kakotsukiData">当月給与判定マスタデータ</param>
    ''' <remarks></remarks>
    Private Sub UpdateKomokuSetteiGensanKomoku(ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable _
       , ByVal tekiyoDate As String _
       , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
       , ByVal kyuyoKintaiData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiDataTable
       )

        ' Joins each attendance row to active judgment rows on employee, closing date and payday.
        ' It then group-joins master rows of work category "4" with Jidoshukei from 1 to 70 and
        ' TekiyoDate not after tekiyoDate, matching on the judgment row's category and the closing
        ' date. TekiyoDate is compared as a string, so the order depends on the text format.
        ' Because Any() drops empty groups, DefaultIfEmpty never contributes Nothing here, and
        ' each qualifying master row yields its own item; for example, one attendance row with two
        ' matching items is visited twice.
        Call (From kyuyoCalcKintai In kyuyoCalcKintaiData.AsEnumerable() _
         Let shainId = kyuyoCalcKintai.Field(Of Integer)("ShainId") _
         Let kyuyoShimeDate = kyuyoCalcKintai.Field(Of Integer)("KyuyoShimeDate") _
         Let kyuyoShikyubi = kyuyoCalcKintai.Field(Of Integer)("KyuyoShikyubi") _
         Join kakotsuki In kakotsukiData.Where(Function(row) row.RemoveFlg = 0) _
         On shainId Equals kakotsuki.ShainId _
         And kyuyoShimeDate Equals kakotsuki.KyuyoShimeDate _
         And kyuyoShikyubi Equals kakotsuki.KyuyoShikyubi _
         Group Join kintai In kyuyoKintaiData.AsEnumerable().Where(Function(row) row.Field(Of String)("KinmuKeitaiCategory") = "4" AndAlso row.Field(Of Integer)("Jidoshukei") < 71 AndAlso row.Field(Of Integer)("Jidoshukei") > 0 AndAlso row.Field(Of String)("TekiyoDate") <= tekiyoDate) _
         On kakotsuki.KinmuKeitaiCategory Equals kintai.Field(Of String)("KinmuKeitaiCategory") _
         And kyuyoShimeDate Equals kintai.Field(Of Integer)("KyuyoShimeDate") _
         Into cKyuyoKintai = Group _
         From kyuyoKintai In cKyuyoKintai.DefaultIfEmpty()).
        Where(Function(row) row.cKyuyoKintai.Any()).
        ToList().ForEach(
        Sub(item)
            '勤怠項目の該当無項目については、ヘッダのみの抽出された場合の処理
            If (item.kyuyoCalcKintai IsNot Nothing AndAlso item.kyuyoKintai IsNot Nothing AndAlso item.kakotsuki IsNot Nothing) Then

                ' Kanrikijyun is read as a string, so the cases match only the exact texts "0",
                ' "1" and "2", which the existing comments label as no item, year and month.
                Select Case item.kyuyoKintai.Field(Of String)("Kanrikijyun")

                    '【無項目】
                    Case "0"


                    '【年】
                    Case "1"


                    '【月】
                    Case "2"


                    ' Any other Kanrikijyun value, including Nothing from an empty cell, lands
                    ' here.
                    Case Else

                End Select
            End If
        End Sub
        )

        'DataTableを受け入れる
        kyuyoCalcKintaiData.AcceptChanges()

    End Sub
#End Region

End Class
