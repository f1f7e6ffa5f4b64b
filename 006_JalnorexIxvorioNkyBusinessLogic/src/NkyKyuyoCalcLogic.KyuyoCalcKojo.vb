' Builds the deduction entries for each employee in the target payroll month and hands each one to
' SetErrInfo. The deduction master is first narrowed to items that have a calculation formula
' accepted by CheckHannyuStr and whose out-of-rule work class is not "4". The employee-specific,
' formula and breakdown masters are joined in along the way. Those items are then matched to
' pay-detail rows for the month whose employees have a positive KakotsukiMaxSuryo. A per-deduction
' counter, seeded from display order, supplies a running number to each call, and the target
' table's changes are accepted at the end.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Linq

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "変数一覧"

#End Region


#Region "給与計算処理(一括計算)で使われるメソッド"


#Region "メソッド一覧"

#Region "控除項目登録処理"

    ''' <summary>
    ''' 控除項目登録処理
    ''' </summary>
    ''' <param name="kyuyoCalcKojoData">控除項目テーブル</param>
    ''' <param name="tekiyoDate">次対象年月</param>
    ''' <param name="kyuyoCalcData">給与計算明細テーブル</param>
    ''' <param name="kakotsukiData">過去月マスタテーブル</param>
    ''' <param name="kyuyoKojoData">給与控除マスタテーブル</param>
    ''' <param name="shainKyuyoKojoData">社員給与控除マスタテーブル</param>
    ''' <param name="kyuyoKeisanShikiData">給与計算式マスタテーブル</param>
    ''' <param name="kyuyoKeisanUchiwakeData">給与計算式訳マスタテーブル</param>
    Private Sub AddKyuyoCalcKojo(kyuyoCalcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
                                 , tekiyoDate As String _
                                 , kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                 , kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                 , kyuyoKojoData As NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable _
                                 , shainKyuyoKojoData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoDataTable _
                                 , kyuyoKeisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable _
                                 , kyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeDataTable)

        '給与控除マスタから規定外勤務＝なしの領域以外を取得し、
        '社員給与控除マスタと左結合
        Dim kojoJoinList = ( _
            From M_NkyKyuyoKojo In kyuyoKojoData _
            Group Join M_NkyShainKyuyoKojo In shainKyuyoKojoData _
            On M_NkyKyuyoKojo.UchiwakeKbn Equals M_NkyShainKyuyoKojo.UchiwakeKbn And M_NkyKyuyoKojo.KojoId Equals M_NkyShainKyuyoKojo.KojoId Into TmpM_NkyShainKyuyoKojo = Group _
            From TmpM_NkyShainKyuyoKojo_i In TmpM_NkyShainKyuyoKojo.DefaultIfEmpty _
            Where M_NkyKyuyoKojo.KikatsugaiKinmuKbn <> "4" _
            Group Join M_NkyKyuyoKeisanShiki In kyuyoKeisanShikiData _
            On M_NkyKyuyoKojo.UchiwakeKbn Equals M_NkyKyuyoKeisanShiki.UchiwakeKbn And M_NkyKyuyoKojo.KojoId Equals M_NkyKyuyoKeisanShiki.KojoId And M_NkyKyuyoKojo.KikatsugaiKinmuKbn Equals M_NkyKyuyoKeisanShiki.KikatsugaiKinmuKbn Into TmpM_NkyKyuyoKeisanShiki = Group _
            From TmpM_NkyKyuyoKeisanShiki_i In TmpM_NkyKyuyoKeisanShiki.DefaultIfEmpty _
            Group Join M_NkyKyuyoKeisanUchiwake In kyuyoKeisanUchiwakeData _
            On M_NkyKyuyoKojo.UchiwakeKbn Equals M_NkyKyuyoKeisanUchiwake.UchiwakeKbn And M_NkyKyuyoKojo.KojoId Equals M_NkyKyuyoKeisanUchiwake.KojoId And M_NkyKyuyoKojo.KikatsugaiKinmuKbn Equals M_NkyKyuyoKeisanUchiwake.KikatsugaiKinmuKbn Into TmpM_NkyKyuyoKeisanUchiwake = Group _
            From TmpM_NkyKyuyoKeisanUchiwake_i In TmpM_NkyKyuyoKeisanUchiwake.DefaultIfEmpty _
            Where TmpM_NkyKyuyoKeisanShiki_i IsNot Nothing AndAlso CheckHannyuStr(TmpM_NkyKyuyoKeisanShiki_i.Hannyu1KomokuMei, TmpM_NkyKyuyoKeisanShiki_i) = True _
            Select _
                M_NkyKyuyoKojo.KikatsugaiKinmuKbn, _
                M_NkyKyuyoKojo.UchiwakeKbn, _
                M_NkyKyuyoKojo.KojoId, _
                M_NkyKyuyoKojo.KojoMei, _
                M_NkyKyuyoKojo.KamotsuKbn, _
                M_NkyKyuyoKojo.HyojiJun, _
                TmpM_NkyShainKyuyoKojo_i, _
                TmpM_NkyKyuyoKeisanShiki_i, _
                TmpM_NkyKyuyoKeisanUchiwake_i _
            ).ToList

        '給与控除マスタの重複削除を行った後、順番で控除IDをKeyとしてディクショナリーに登録及び
        'KeyValuePairに登録
        Dim kojoKeyValue = ( _
            From M_NkyKyuyoKojo In kyuyoKojoData _
            Order By M_NkyKyuyoKojo.UchiwakeKbn, M_NkyKyuyoKojo.HyojiJun, M_NkyKyuyoKojo.KikatsugaiKinmuKbn _
            Select _
                New With _
                { _
                    Key .Key = M_NkyKyuyoKojo.KojoId, _
                    Key .Value = M_NkyKyuyoKojo.HyojiJun _
                } _
        ).Distinct.ToList

        ' Add throws on a duplicate key, so each KojoId must carry a single HyojiJun in the
        ' master. The Distinct above only merges identical (KojoId, HyojiJun) pairs. Each entry
        ' starts at the item's display order and then serves as a running counter in the loop
        ' below.
        Dim kojoDictionary As New Dictionary(Of Integer, Integer)
        For Each Kojo In kojoKeyValue
            ' Every KojoId reaching the loop below comes from kojoJoinList, which is built from
            ' the same kyuyoKojoData, so the indexer lookups there always find an existing key.
            kojoDictionary.Add(Kojo.Key, Kojo.Value)
        Next

        ' Only master items with an employee-specific row are used. Employee IDs are compared
        ' after passing both sides through To4ketaSeisuShainIdStr, so they match in that common
        ' form. Distinct compares only the Key properties of the anonymous type, so KeisanHyoji,
        ' ClearFlg, ErrFlg and Kingaku never separate rows. Duplicates produced by several
        ' matching hantei or detail rows for the same employee and item therefore collapse to one.
        Dim kyuyoCalcKojoDataList = ( _
            From T_NkyKyuyoMeisai In kyuyoCalcData _
            Join C_NkyKyuyoCalcHantei In kakotsukiData _
            On T_NkyKyuyoMeisai.ShainId Equals C_NkyKyuyoCalcHantei.ShainId _
            Where C_NkyKyuyoCalcHantei.KakotsukiMaxSuryo > 0 _
            Join JoinTmpM_NkyKyuyoKojo In kojoJoinList.Where(Function(k) k.TmpM_NkyShainKyuyoKojo_i IsNot Nothing) _
            On To4ketaSeisuShainIdStr(C_NkyKyuyoCalcHantei.ShainId) Equals To4ketaSeisuShainIdStr(JoinTmpM_NkyKyuyoKojo.TmpM_NkyShainKyuyoKojo_i.ShainID) _
            Where T_NkyKyuyoMeisai.TekiyoYM = tekiyoDate _
           Select New With { _
                        Key .KikatsugaiKinmuKbn = JoinTmpM_NkyKyuyoKojo.KikatsugaiKinmuKbn, _
                        Key .UchiwakeKbn = JoinTmpM_NkyKyuyoKojo.UchiwakeKbn, _
                        Key .KojoId = JoinTmpM_NkyKyuyoKojo.KojoId, _
                        .KeisanHyoji = True, _
                        .ClearFlg = 0, _
                        .ErrFlg = 0, _
                        Key .ShainId = C_NkyKyuyoCalcHantei.ShainId, _
                        Key .TekiyoYM = T_NkyKyuyoMeisai.TekiyoYM, _
                        Key .JissiYMD = tekiyoDate, _
                        Key .KaishaCd = T_NkyKyuyoMeisai.KaishaCd, _
                        Key .KojoMei = JoinTmpM_NkyKyuyoKojo.KojoMei, _
                        Key .UchiwakeKbnMei = If(JoinTmpM_NkyKyuyoKojo.TmpM_NkyKyuyoKeisanUchiwake_i Is Nothing, Nothing, JoinTmpM_NkyKyuyoKojo.TmpM_NkyKyuyoKeisanUchiwake_i.UchiwakeKbnMei), _
                        .Kingaku = Nothing, _
                        Key .KamotsuKbn = JoinTmpM_NkyKyuyoKojo.KamotsuKbn, _
                        Key .KasankazeiKbn = If(JoinTmpM_NkyKyuyoKojo.TmpM_NkyKyuyoKeisanUchiwake_i Is Nothing, Nothing, JoinTmpM_NkyKyuyoKojo.TmpM_NkyKyuyoKeisanUchiwake_i.KasankazeiKbn), _
                        Key .HyojiJun = JoinTmpM_NkyKyuyoKojo.HyojiJun _
                        }).Distinct.ToList
        ' Rows are processed in list order, so the counter value each row receives depends on how
        ' many earlier rows shared its KojoId.
        kyuyoCalcKojoDataList.ForEach(Sub(s)

                                          ' The join above already required a row for this
                                          ' employee with a positive KakotsukiMaxSuryo. When
                                          ' several such rows exist, FirstOrDefault takes the
                                          ' first one.
                                          Dim calcHanteiRow = kakotsukiData.FirstOrDefault(Function(w) _
                                                                                                 w.ShainId = s.ShainId AndAlso _
                                                                                                 w.KakotsukiMaxSuryo > 0)
                                          ' The counter advances in both branches, so numbering
                                          ' for a KojoId stays in step with the rows visited
                                          ' whether or not a row is passed on.
                                          If calcHanteiRow Is Nothing Then
                                              'ディクショナリーカウントを増やす
                                              kojoDictionary(s.KojoId) += 1
                                          Else
                                              ' The running number is taken Mod 256, so it wraps.
                                              ' For example, an item with HyojiJun 254 hands 254
                                              ' and 255 to its first two rows, then 0 to the
                                              ' third.
                                              SetErrInfo(s, calcHanteiRow, kyuyoCalcKojoData, kojoDictionary(s.KojoId) Mod 256,
                                                         tekiyoDate, kyuyoKeisanShikiData, kyuyoKojoData, shainKyuyoKojoData)
                                              'ディクショナリーカウントを増やす
                                              kojoDictionary(s.KojoId) += 1
                                          End If

                                      End Sub)

        ' AcceptChanges marks every pending added or modified row in the target table as Unchanged
        ' and removes deleted ones, including any changes made by SetErrInfo. A later data-adapter
        ' update will therefore not treat these rows as pending changes.
        kyuyoCalcKojoData.AcceptChanges()

    End Sub

#End Region

#End Region

#End Region

End Class
