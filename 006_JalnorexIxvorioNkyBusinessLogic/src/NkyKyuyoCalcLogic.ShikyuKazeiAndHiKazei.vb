' Rewrites columns of payroll payment detail rows in place. Only rows whose company code, employee
' number and calculation kind match a first-month judgement row are touched. Two methods find the
' payment master record that is valid on tekiyoDate for the row's payment code and company. One
' copies that record's taxable and non-taxable targets into the row, and the other copies its
' add/subtract kind. The third method finds the employee master record valid on tekiyoDate and
' sets the after-value of the month/day item setting kind. Nothing is returned, so callers see
' every change through the calcShikyuData table they passed in.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text.RegularExpressions
Imports Jalnorex.Ixvorio.Framework.Library.RefhelpClient
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "メンバ変数"

#End Region

#Region "関数"

#Region "給与支給日関連"

    ''' <summary>
    ''' 計算マスタの支給課税対象・支給非課税対象の更新を行う。
    ''' </summary>
    Private Sub UpdateShikyuKazeiAndHiKazeiTaisho(ByVal tekiyoDate As String,
                                         ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable,
                                         ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                                         ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable)

        ' The inner Join keeps only detail rows that have a first-month judgement row with the
        ' same three keys. The master filter is inclusive on both ends, so a master period ending
        ' on exactly tekiyoDate still matches. Because the group is flattened without
        ' DefaultIfEmpty, a detail row with no valid master record for its payment code drops out
        ' and keeps its old values. If two judgement rows or two master records match, the same
        ' detail row appears twice. ToList collects every pair before any row is written.
        Dim dataList = (From calcRow In calcShikyuData.AsEnumerable()
                        Join kakotsukiRow In
                            (From firstKakotsuki In kakotsukiData.AsEnumerable()
                             Where firstKakotsuki.KEIKAZEIJOUTAI = NkyKyuyoCalcKeikazeiJoutai.FirstMonth)
                        On New With {Key .kaishaCode = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.KAISHA_CODE_COLUMN)),
                                     Key .shainNo = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHAIN_NO_COLUMN)),
                                     Key .keisanKbn = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.KEISAN_KBN_COLUMN))} _
                            Equals New With {Key .kaishaCode = kakotsukiRow.KAISHA_CODE,
                                             Key .shainNo = kakotsukiRow.SHAIN_NO,
                                             Key .keisanKbn = kakotsukiRow.KEISAN_KBN}
                        Group Join shikyuRow In
                            (From shikyu In shikyuData.AsEnumerable()
                             Where CDate(shikyu.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.TEKIYOU_KAISHI_DATE_COLUMN)) <= CDate(tekiyoDate) _
                             AndAlso CDate(tekiyoDate) <= CDate(shikyu.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.TEKIYOU_SHURYOU_DATE_COLUMN)))
                        On New With {Key .shikyuCode = CStr(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHIKYU_CODE_COLUMN)),
                                     Key .kaishaCode = kakotsukiRow.KAISHA_CODE} _
                            Equals New With {Key .shikyuCode = CStr(shikyuRow.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.SHIKYU_CODE_COLUMN)),
                                             Key .kaishaCode = CInt(shikyuRow.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.KAISHA_CODE_COLUMN))}
                        Into g = Group
                        From shikyubiKubunRow In g
                     ).ToList()

        ' Each pair overwrites its detail row. When one detail row appears in several pairs, the
        ' pair that comes last in the list decides the stored values.
        dataList.ForEach(Sub(x)
                             ' CInt throws if the master's taxable column holds DBNull, so the
                             ' master row must carry a value for every matched code.
                             x.calcRow.SetField(Of Integer)(
                                   NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHIKYU_KAZEI_TAISHOU_COLUMN,
                                   CInt(x.shikyubiKubunRow.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.SHIKYU_KAZEI_COLUMN)))

                             ' The non-taxable flag is converted the same way, so a DBNull here
                             ' also stops the loop partway. Rows earlier in the list have already
                             ' been changed by then.
                             x.calcRow.SetField(Of Integer)(
                                   NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHIKYU_HI_KAZEI_TAISHOU_COLUMN,
                                   CInt(x.shikyubiKubunRow.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.SHIKYU_HI_KAZEI_COLUMN)))
                         End Sub)
    End Sub
    ''' <summary>
    ''' 計算マスタの支給加減区分の更新を行う。
    ''' </summary>
    Private Sub UpdateShikyuKagenKbn(ByVal tekiyoDate As String,
                                         ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable,
                                         ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                                         ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable)

        ' This uses the same join and validity filter as UpdateShikyuKazeiAndHiKazeiTaisho. The
        ' final Where also drops detail rows whose own TEKIYO_DATE equals the first-month row's
        ' TEKIYO_DATE. For example, a row dated the same day as its first-month row is left alone,
        ' while a row dated later picks up the master's add/subtract kind. CDate throws if the
        ' detail row's TEKIYO_DATE is DBNull.
        Dim dataList = (From calcRow In calcShikyuData.AsEnumerable()
                    Join kakotsukiRow In
                        (From firstKakotsuki In kakotsukiData.AsEnumerable()
                         Where firstKakotsuki.KEIKAZEIJOUTAI = NkyKyuyoCalcKeikazeiJoutai.FirstMonth)
                    On New With {Key .kaishaCode = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.KAISHA_CODE_COLUMN)),
                                 Key .shainNo = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHAIN_NO_COLUMN)),
                                 Key .keisanKbn = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.KEISAN_KBN_COLUMN))} _
                        Equals New With {Key .kaishaCode = kakotsukiRow.KAISHA_CODE,
                                         Key .shainNo = kakotsukiRow.SHAIN_NO,
                                         Key .keisanKbn = kakotsukiRow.KEISAN_KBN}
                    Group Join shikyuRow In
                        (From shikyu In shikyuData.AsEnumerable()
                         Where CDate(shikyu.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.TEKIYOU_KAISHI_DATE_COLUMN)) <= CDate(tekiyoDate) _
                         AndAlso CDate(tekiyoDate) <= CDate(shikyu.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.TEKIYOU_SHURYOU_DATE_COLUMN)))
                    On New With {Key .shikyuCode = CStr(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHIKYU_CODE_COLUMN)),
                                 Key .kaishaCode = kakotsukiRow.KAISHA_CODE} _
                        Equals New With {Key .shikyuCode = CStr(shikyuRow.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.SHIKYU_CODE_COLUMN)),
                                         Key .kaishaCode = CInt(shikyuRow.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.KAISHA_CODE_COLUMN))}
                    Into g = Group
                    From shikyubiKubunRow In g
                    Where CDate(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.TEKIYO_DATE_COLUMN)) <> kakotsukiRow.TEKIYO_DATE
                 ).ToList()

        ' 適用日が初月の適用日と異なる場合のみ変更
        dataList.ForEach(Sub(x)
                             ' The value is assigned as a raw object with no conversion. Whatever
                             ' the master holds, including DBNull, is copied unchanged into the
                             ' detail column.
                             x.calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHIKYU_KAGEN_KBN_COLUMN) =
                                 x.shikyubiKubunRow.Item(NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable.SHIKYU_KAGEN_KBN_COLUMN)
                         End Sub)
    End Sub


    ''' <summary>
    ''' 社員情報マスタの月日項目設定区分を適用する
    ''' </summary>
    Private Sub UpdateTsukinhiKoumokuSetteichiKbn(ByVal tekiyoDate As String,
                                                  ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable,
                                                  ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable,
                                                  ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable)

        ' Employee master rows are matched on SHAIN_NO alone, taken from the judgement row, and
        ' must have a validity period that contains tekiyoDate. DefaultIfEmpty followed by the
        ' IsNot Nothing filter gives the same result as an inner join. A detail row whose employee
        ' has no record valid on that date is left out and keeps its current after-value. Two
        ' overlapping valid employee records produce two pairs for one detail row.
        Dim dataList = (From calcRow In calcShikyuData.AsEnumerable()
                        Join kakotsukiRow In
                            (From firstKakotsuki In kakotsukiData.AsEnumerable()
                             Where firstKakotsuki.KEIKAZEIJOUTAI = NkyKyuyoCalcKeikazeiJoutai.FirstMonth)
                        On New With {Key .kaishaCode = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.KAISHA_CODE_COLUMN)),
                                     Key .shainNo = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.SHAIN_NO_COLUMN)),
                                     Key .keisanKbn = CInt(calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.KEISAN_KBN_COLUMN))} _
                            Equals New With {Key .kaishaCode = kakotsukiRow.KAISHA_CODE,
                                             Key .shainNo = kakotsukiRow.SHAIN_NO,
                                             Key .keisanKbn = kakotsukiRow.KEISAN_KBN}
                        Group Join shainRow In
                            (From shainInfo In shainInfoData.AsEnumerable()
                             Where shainInfo.TEKIYOU_KAISHI_DATE <= CDate(tekiyoDate) _
                             AndAlso CDate(tekiyoDate) <= shainInfo.TEKIYOU_SHURYOU_DATE)
                        On kakotsukiRow.SHAIN_NO Equals shainRow.SHAIN_NO
                        Into g = Group
                        From shainInfoRow In g.DefaultIfEmpty()
                        Where shainInfoRow IsNot Nothing).ToList

        ' Rows of every calculation kind pass the join. Only rows whose KEISAN_KBN is Tsukinihi
        ' are changed here, and rows of other kinds in the list go through without any write.
        dataList.ForEach(Sub(x)
                             ' 計算区分 = 月日の場合
                             If CInt(x.calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.KEISAN_KBN_COLUMN)) = NkyKyuyoCalcKeisanKbn.Tsukinihi Then

                                 ' 月日項目取得フラグ = 対象の場合
                                 If x.shainInfoRow.GETSUJI_KOUMOKU_STCHI_KBN = NkyShainInfoShikyuSetuteiKbn.Taisho_v1 Then
                                     ' An employee setting of Taisho_v1 carries over to the row's
                                     ' after-value as Taisho_v1.
                                     x.calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.AFTER_GETSUJI_KOUMOKU_STCHI_KBN_COLUMN) = NkyShainInfoShikyuSetuteiKbn.Taisho_v1
                                 Else
                                     ' Every other setting value falls to Taishogai_v1, so the
                                     ' after-column only ever receives one of these two values.
                                     x.calcRow.Item(NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable.AFTER_GETSUJI_KOUMOKU_STCHI_KBN_COLUMN) = NkyShainInfoShikyuSetuteiKbn.Taishogai_v1
                                 End If
                             End If
                         End Sub)
    End Sub
#End Region

#End Region
End Class
