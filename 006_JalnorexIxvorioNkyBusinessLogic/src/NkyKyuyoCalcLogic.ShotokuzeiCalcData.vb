' Builds two calculation datasets from payroll detail rows joined to past-month judgment rows on
' company code, employee number and change number. CreateShotokuzeiCalcData also inner-joins each
' payroll row to two sources: employee master rows valid on the application date, and the
' company's deduction master rows whose trimmed Abstract equals ko_Abstract_Gokeisagaku. A payroll
' row lacking either match is skipped, and multiple matches repeat it. For each match it adds a
' tax row, copies management fields and computes the taxable amount. CreateDensankiTokureiCalcData
' joins a tax calculation table of the same type back to those rows to build
' C_NkyDensankiTokureiCalc rows.
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData.M_NkyShainInfoDataTable
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoZeiCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoKojoCalcData.C_NkyKyuyoKojoCalcDataTable
Imports Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData.M_NkyBasicInfoDataTable
Imports Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "所得税計算作成処理メソッド"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 所得税計算データ作成処理
    ''' </summary>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kyuyoCalcData">給与計算データ</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="shainInfoData">社員情報マスタデータ</param>
    ''' <param name="kyuyoKojoData">給与計算控除マスタデータ</param>
    ''' <returns>所得税計算データ</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2016/12/07 所得税計算処理変更対応
    ''' </history>
    ''' <history>
    ''' 2017/01/12
    '''           課税対象額は{前月までの課税対象額累計 + 当月の課税対象額}の合計値であり、
    '''           対象月までの累計支給金額ではない為、計算に使用しないよう修正
    ''' </history>
    ''' <history>
    ''' 2017/03/29
    '''           所得税計算データ作成処理が１２月以降障害者控除額が常に連結・単身ではない場合の障害者控除額が減額されていた不具合対応
    ''' </history>
    ''' <history>
    ''' 2017/05/15 Ver11.17.15 給与計算精度アップ対応
    '''           ・前月の集計結果を参照せず、当月計算の結果を用いる
    ''' </history>
    Private Function CreateShotokuzeiCalcData(ByVal tekiyoDate As String, _
                                              ByVal kyuyoCalcData As T_NkyKyuyoMeisaiDataTable, _
                                              ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable, _
                                              ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                                              ByVal kyuyoKojoData As NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable, _
                                              ByVal basicInfoData As M_NkyBasicInfoDataTable) _
                                              As CNkyKyuyoZeiCalcData

        '所得税計算データ取得
        Dim shotokuzeiCalcData As New CNkyKyuyoZeiCalcData
        ' Only the first basic-info row is read, and its KojoHasuShori value is passed unchanged
        ' to SetKazeiTaishoKin for every matched row. The table must hold at least one row, since
        ' an empty one makes this indexing throw before any tax row is built. tekiyoDate must also
        ' parse as a date, because the employee filter below calls DateTime.Parse on it for each
        ' master row.
        Dim kojoHasuShori As String = basicInfoData(0).KojoHasuShori

        '累計支給金額計算
        Dim kojoMeisaiList = (From kyuyoMeisai In kyuyoCalcData _
                              Join kakotsuki In kakotsukiData _
                              On kyuyoMeisai.KaishaCode Equals kakotsuki.KaishaCode _
                              And kyuyoMeisai.ShainNo Equals kakotsuki.ShainNo _
                              And kyuyoMeisai.HenkoNo Equals kakotsuki.HenkoNo _
                              Group Join shainInfo In shainInfoData.AsEnumerable.Where( _
                                  Function(shainInfoMaster) shainInfoMaster.HenkoYukoDateFr <= DateTime.Parse(tekiyoDate) AndAlso _
                                                            shainInfoMaster.HenkoYukoDateTo >= DateTime.Parse(tekiyoDate)) _
                              On kyuyoMeisai.ShainNo Equals shainInfo.ShainNo _
                              Into shainInfoGroup = Group _
                              From shainInfoRow In shainInfoGroup _
                              Group Join kyuyoKojoInfo In CType(kyuyoKojoData, DataTable).AsEnumerable.Where( _
                                  Function(kyuyoKojoMaster) kyuyoKojoMaster.Field(Of String)("Abstract").Trim() = ko_Abstract_Gokeisagaku) _
                              On kyuyoMeisai.KaishaCode Equals kyuyoKojoInfo.Field(Of Integer)("KaishaCode") _
                              Into kyuyoKojoGroup = Group _
                              From kyuyoKojoRow In kyuyoKojoGroup _
                              Select New Object() {kyuyoMeisai, kakotsuki, shainInfoRow, kyuyoKojoRow}).ToList

        '給与計算データイテレーター
        kojoMeisaiList.ForEach( _
            Sub(kojoMeisai)
                '所得税計算データ作成
                CreateCalcDataRowShotokuzeiDetail(shotokuzeiCalcData.C_NkyKyuyoZeiCalc, _
                                                  DirectCast(kojoMeisai(1), C_NkyKyuyoCalcHanteiRow), _
                                                  tekiyoDate)

                '管理情報保持
                Call CopyData(DirectCast(kojoMeisai(0), T_NkyKyuyoMeisaiRow), shotokuzeiCalcData.C_NkyKyuyoZeiCalc.NewC_NkyKyuyoZeiCalcRow)

                '課税対象額計算処理
                Call SetKazeiTaishoKin(kojoMeisai, shotokuzeiCalcData.C_NkyKyuyoZeiCalc, tekiyoDate, kojoHasuShori)
            End Sub)

        ' Commits the rows added in the loop so their RowState becomes Unchanged. A later
        ' GetChanges or DataAdapter update on this table would therefore find no pending inserts
        ' for them.
        shotokuzeiCalcData.C_NkyKyuyoZeiCalc.AcceptChanges()
        ' When no payroll row finds matches in all four sources, the returned dataset simply holds
        ' an empty tax table. A payroll row that matched several master rows contributes one pass
        ' through the loop per combination.
        Return shotokuzeiCalcData

    End Function
#End Region

#Region "電算機特例割合計算作成処理メソッド"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 電算機特例割合計算データ作成処理
    ''' </summary>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kyuyoCalcData">給与計算データ</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="kyuyoZeiCalcData">所得税計算データ</param>
    ''' <returns>電算機特例割合計算データ</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2016/03/02
    '''          電算機特例割合の計算の内、Math.Truncが不足している為対応
    ''' </history>
    Private Function CreateDensankiTokureiCalcData(ByVal tekiyoDate As String, _
                                                   ByVal kyuyoCalcData As T_NkyKyuyoMeisaiDataTable, _
                                                   ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable, _
                                                   ByVal kyuyoZeiCalcData As CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcDataTable) _
                                                   As CNkyDensankiTokureiCalcData

        '電算機特例割合計算データ取得
        Dim densankiTokureiCalcData As New CNkyDensankiTokureiCalcData

        'データセットイテレーター
        Dim kyuyoMeisaiList = From kyuyoMeisai In kyuyoCalcData _
                                Join kakotsuki In kakotsukiData _
                                    On kyuyoMeisai.KaishaCode Equals kakotsuki.KaishaCode _
                                    And kyuyoMeisai.ShainNo Equals kakotsuki.ShainNo _
                                    And kyuyoMeisai.HenkoNo Equals kakotsuki.HenkoNo _
                                Join kyuyoZeiCalc In kyuyoZeiCalcData _
                                    On kyuyoMeisai.KaishaCode Equals kyuyoZeiCalc.KaishaCode _
                                    And kyuyoMeisai.ShainNo Equals kyuyoZeiCalc.ShainNo _
                                    And kyuyoMeisai.HenkoNo Equals kyuyoZeiCalc.HenkoNo

        '明細データのループ
        For Each kyuyoMeisaiGroup In kyuyoMeisaiList

            ' The query is deferred, so its joins run as this loop starts. Each element pairs one
            ' payroll row with a past-month row and a tax row that share its company code,
            ' employee number and change number. A payroll row lacking either match gets no rate
            ' row. Only the past-month row, the tax row and the application date reach the row
            ' builder.
            With kyuyoMeisaiGroup.kyuyoMeisai
                '電算機特例割合計算データ作成/管理項目設定
                CreateCalcDataRowDensankiTokureiDetail(densankiTokureiCalcData.C_NkyDensankiTokureiCalc, _
                                                        kyuyoMeisaiGroup.kakotsuki, _
                                                        kyuyoMeisaiGroup.kyuyoZeiCalc, _
                                                        tekiyoDate)

            End With

        Next

        ' As in the tax function, committing here leaves every added rate row Unchanged.
        ' Downstream code therefore cannot use RowState to tell them apart from loaded rows.
        densankiTokureiCalcData.C_NkyDensankiTokureiCalc.AcceptChanges()

        ' Tax rows with no matching payroll and past-month pair are ignored. The rate table can
        ' therefore hold fewer rows than the tax table passed in.
        Return densankiTokureiCalcData

    End Function
#End Region

End Class
