' Copies values from judgment and master tables onto payroll work rows using LINQ joins, then
' accepts changes on one table. One routine writes each employee's teiki shikyu tsuki onto the
' matching meisai rows. The other sets a komoku settei yukyu fuyo nissu on each matching kintai
' row. Both use only judgment rows whose KariSimeDifferenceFlg is "0". Both update rows in place
' and return nothing.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "定期昇給月の更新"
    ''' <summary>
    ''' 定期昇給月の更新
    ''' </summary>
    ''' <param name="shainTsukinTeikiData">社員月給定期データ</param>
    ''' <param name="tekiyoDate">適用開始年月日</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="kyuyoCalcData">給与計算用作業データ</param>
    ''' <histry>2011/05/25 下記の処理を追加しました
    ''' 給与計算用作業データの定期昇給月を本来支給する月に更新する処理
    ''' </histry>
    Private Sub UpdateTeikiShikyuTsuki(ByVal shainTsukinTeikiData As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiDataTable, _
                                       ByVal tekiyoDate As String, _
                                       ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                       ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable)

        ' The judgment rows are joined on SyainNo alone, and the company is checked afterwards in
        ' the Where clause. tekiyoDate must equal the judgment row's KaishaCode string followed by
        ' its KariKyuyoNengappi, so a tekiyoDate without that company prefix matches no row.
        ' Deleted meisai rows are skipped. ToList collects all matches before any row is written.
        Call (From teikiRow In shainTsukinTeikiData.AsEnumerable() _
              Let kaishaCode = CInt(teikiRow.KaishaCode) _
              Let syainNo = CInt(teikiRow.SyainNo) _
              Let kyuyoBunruiNo = CInt(teikiRow.KyuyoBunruiNo) _
              Let teikiShikyuTsuki = CInt(teikiRow.TeikiShikyuTsuki) _
              Join hanteiRow In kakotsukiData.AsEnumerable().Where(Function(hantei) hantei.KariSimeDifferenceFlg = "0") _
                  On syainNo Equals CInt(hanteiRow.SyainNo) _
              Join meisaiRow In kyuyoCalcData.AsEnumerable().Where(Function(meisai) meisai.RowState <> DataRowState.Deleted) _
                  On syainNo Equals CInt(meisaiRow.SyainNo) _
                  And kyuyoBunruiNo Equals CInt(meisaiRow.KyuyoBunruiNo) _
              Where kaishaCode = CInt(hanteiRow.KaishaCode) _
                  And tekiyoDate = hanteiRow.KaishaCode & hanteiRow.KariKyuyoNengappi) _
            .ToList().ForEach(Sub(row)
                                  ' Several judgment rows may match the same employee. In that
                                  ' case the same meisai row is assigned more than once, always
                                  ' with the same value.
                                  row.meisaiRow.KihonkyuTeikiShikyuTsuki = row.teikiShikyuTsuki
                              End Sub)
        ' This accepts changes on the source teiki table. The meisai rows written above keep their
        ' Modified state.
        shainTsukinTeikiData.AcceptChanges()
    End Sub
#End Region

#Region "項目設定有休付与日数の更新"

    ''' <summary>
    ''' 項目設定有休付与日数の更新
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData">給計作業_給与明細勤怠データ</param>
    ''' <param name="tekiyoDate">適用開始年月日</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="kyuyoCalcData">給与計算用作業データ</param>
    ''' <param name="shainKyuyoShikyubiData">社員給与支給日データ</param>
    ''' <param name="shainInfoData">社員基本情報データ</param>
    Private Sub UpdateKomokuSetteiYukyuFuyoNissu(ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                                 ByVal tekiyoDate As String, _
                                                 ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                                 ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                                 ByVal shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable, _
                                                 ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable)

        ' The kintai table is read as a plain DataTable, with columns fetched by name. The first
        ' four joins use company, employee and classification. The shikyubi join only restricts
        ' which rows match. Employee info is joined on company and employee only. It keeps
        ' employees whose NyushaNengappi string compares at or below tekiyoDate, so both must
        ' share one date format, and later hires are left unchanged.
        Call (From kintaiRow In CType(kyuyoCalcKintaiData, DataTable).AsEnumerable().Where(Function(kintai) kintai.RowState <> DataRowState.Deleted) _
              Let kaishaCode = CInt(kintaiRow.Item("KaishaCode")) _
              Let syainNo = CInt(kintaiRow.Item("SyainNo")) _
              Let kyuyoBunruiNo = CInt(kintaiRow.Item("KyuyoBunruiNo")) _
              Join hanteiRow In kakotsukiData.AsEnumerable().Where(Function(hantei) hantei.KariSimeDifferenceFlg = "0") _
                  On kaishaCode Equals CInt(hanteiRow.KaishaCode) _
                  And syainNo Equals CInt(hanteiRow.SyainNo) _
                  And kyuyoBunruiNo Equals CInt(hanteiRow.KyuyoBunruiNo) _
              Join meisaiRow In kyuyoCalcData.AsEnumerable() _
                  On kaishaCode Equals CInt(meisaiRow.KaishaCode) _
                  And syainNo Equals CInt(meisaiRow.SyainNo) _
                  And kyuyoBunruiNo Equals CInt(meisaiRow.KyuyoBunruiNo) _
              Join shikyubiRow In shainKyuyoShikyubiData.AsEnumerable() _
                  On kaishaCode Equals CInt(shikyubiRow.KaishaCode) _
                  And syainNo Equals CInt(shikyubiRow.SyainNo) _
                  And kyuyoBunruiNo Equals CInt(shikyubiRow.KyuyoBunruiNo) _
              Join infoRow In shainInfoData.AsEnumerable().Where(Function(info) String.Compare(info.NyushaNengappi, tekiyoDate) <= 0) _
                  On kaishaCode Equals CInt(infoRow.KaishaCode) _
                  And syainNo Equals CInt(infoRow.SyainNo) _
              Where kintaiRow.RowState <> DataRowState.Deleted) _
            .ToList().ForEach(Sub(row)
                                  ' If YukyuFuyo equals the whole-number part of
                                  ' KihonkyuZangyoTeateTaisho, YukyuKijunNissu is written;
                                  ' otherwise 0 is written. For example, YukyuFuyo 1 with 1.7
                                  ' truncates to 1 and matches, while 2.0 gives 0. IIf evaluates
                                  ' both branches.
                                  CType(row.kintaiRow, NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow).KomokuSetteiYukyuFuyoNissu = _
                                      IIf(CInt(row.infoRow.YukyuFuyo) =
                                              Math.Truncate(CDbl(row.meisaiRow.KihonkyuZangyoTeateTaisho)),
                                          row.infoRow.YukyuKijunNissu, 0)
                              End Sub)
        ' Accepting changes marks the values just written as Unchanged. Any later step that picks
        ' rows by RowState will no longer see them as modified.
        kyuyoCalcKintaiData.AcceptChanges()
    End Sub
#End Region

End Class
