' Supplies helper routines for the salary calculation: inclusive range tests on yyyyMMdd strings,
' the income adjustment deduction check, year-end age, rounding-class and arithmetic helpers,
' fitting values to calculation-process columns, hours.minutes conversion, and builders that turn
' salary detail rows into working tables. CreateKakotsukiHanteiData produces the judgement table.
' Its rows with KoanSakuseiFlg False are then the join filter for CreateJikanNyuryokuKubunData and
' CreateShakaihokenCalcData, so it has to be built before them. The two Is...ChoshyuTsuki
' functions map a pay date to a reference day and test it against a period through IsTekiyoRange.
' The builders work only on their arguments and each returns a new typed dataset with changes
' already accepted.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.DateUtil
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>テキストの該当範囲</summary>
    ''' <param name="tekiyoDate">対象のテキスト</param>
    ''' <param name="startYmd">開始期間</param>
    ''' <param name="endYmd">終了期間期間</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsTekiyoRange(ByVal tekiyoDate As String, ByVal startYmd As String, ByVal endYmd As String) As Boolean
        ' Both bounds are inclusive and the values are compared as strings, so all three must be
        ' fixed-width yyyyMMdd for string order to match calendar order; a tekiyoDate equal to
        ' startYmd or endYmd passes.
        If startYmd > tekiyoDate Then
            Return False
        End If

        If tekiyoDate > endYmd Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>テキストの該当範囲</summary>
    ''' <param name="tekiyoDate">対象のテキスト</param>
    ''' <param name="row">期間を含む行</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsTekiyoRange(ByVal tekiyoDate As String, ByVal row As DataRow) As Boolean
        ' Reads the period from the row's StartYmd and EndYmd columns through NStr, so any master
        ' row carrying those columns is tested with the same inclusive rule.
        Return Me.IsTekiyoRange(tekiyoDate, _
            NStr(row("StartYmd")), _
            NStr(row("EndYmd")))
    End Function

    ''' <summary>所得調整控除の取得</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsShotokuChoseiKojo(ByVal userContext As NkyUserContextData, ByVal shain As NkyShainInfoData.M_NkyShainInfoRow, ByVal haigusha As NkyShainHaigushaData.M_NkyShainHaigushaRow, ByVal fuyosha As IEnumerable(Of NkyShainFuyoshaData.M_NkyShainFuyoshaRow)) As Boolean
        '所得調整控除区分・本人の障害の状況が2
        If shain IsNot Nothing AndAlso shain.HonShogaiKbn.Equals("2") Then
            ' Checks run in order and the first match returns True; shain and haigusha may be
            ' Nothing and are then skipped, but fuyosha must be a sequence, and an empty one
            ' simply yields no match.
            Return True
        End If
        '所得調整控除区分・配偶者の障害の状況が2または3
        If haigusha IsNot Nothing AndAlso haigusha.HaiKojoKbn.Equals("1") Then
            ' The spouse is only considered when HaiKojoKbn is 1, whatever the disability class.
            If haigusha.HaiShogaiKbn.Equals("2") OrElse haigusha.HaiShogaiKbn.Equals("3") Then
                Return True
            End If
        End If
        '所得調整控除区分・控除対象扶養親族のいずれかの者の区分が特別障害者
        If fuyosha.Where(Function(v) (New StringCompare()) _
            .OrElse _
            .Equals(v.KojoKbn2, "2") _
            .Equals(v.KojoKbn2, "3") _
            .Result).Any(Function(v) (New StringCompare()) _
            .OrElse _
            .Equals(v.HaiTokuteiKbn1, "1") _
            .Equals(v.HaiTokuteiKbn2, "1") _
            .Equals(v.HaiTokuteiKbn3, "1") _
            .Result) Then
            ' Dependents are first narrowed to KojoKbn2 of 2 or 3, then any one of them with
            ' HaiTokuteiKbn1, 2 or 3 equal to 1 qualifies; a dependent meeting only one of the two
            ' conditions does not.
            Return True
        End If
        '給与計算区分：所得調整控除区分（保存値）
        Return False
    End Function

    ''' <summary>調整用の年齢を計算する。</summary>
    ''' <param name="baseYear">年度（計算の基準となる年度を設定する）</param>
    ''' <param name="birthday">生年月日</param>
    ''' <returns>調整用の年齢</returns>
    ''' <remarks></remarks>
    Private Function ChoseiAgeCalc(ByVal baseYear As Integer, ByVal birthday As Date) As Integer
        ' Age is measured at the last day of baseYear, so it does not depend on the current date.
        Dim baseDate As New Date(baseYear, 12, 31)
        Dim nenrei As Integer = AgeCalc(birthday, baseDate)
        ' A 1 January birthday counts one year older than AgeCalc gives; if AgeCalc yields 64 at
        ' year end for such a birthday, the result is 65.
        If (birthday.Month = 1) AndAlso (birthday.Day = 1) Then
            nenrei += 1
        End If
        ' A birthday after the base date can give a negative value, which is clamped to 0.
        If nenrei < 0 Then
            nenrei = 0
        End If
        Return nenrei
    End Function

    Private Function GetHasuShoriKbn(ByVal hasuShoriKbn As String, ByVal basicHasuShoriKbn As String) As String
        ' Code 3 defers to basicHasuShoriKbn and any other code, such as 1, is returned as is;
        ' hasuShoriKbn must not be Nothing because Equals is called on it.
        Dim value As String = hasuShoriKbn
        '設定ファイルの端数処理区分が「利用者選択」の場合、税区分マスタの端数処理区分を適用する
        If hasuShoriKbn.Equals("3") Then
            value = basicHasuShoriKbn
        End If
        Return value
    End Function

    Private Function CalcByEnzanshiKbn(ByVal val1 As Decimal, ByVal val2 As Decimal, ByVal enzanshiKbn As String) As Object
        ' The result is a Decimal or DBNull.Value, so callers must test for DBNull; an unknown
        ' operator code falls through and returns 0.
        Dim ret As Decimal = 0
        Try
            Select Case enzanshiKbn
                Case "1" '加算
                    ret = val1 + val2
                Case "2" '減算
                    ret = val1 - val2
                Case "3" '乗算
                    ret = val1 * val2
                Case "4" '除算
                    ' Decimal division by zero throws DivideByZeroException, which the Catch below
                    ' does not handle, so zero is tested first: 10 and 4 with code 4 give 2.5,
                    ' while 10 and 0 give DBNull.
                    If val2 = 0 Then
                        Return DBNull.Value
                    End If
                    ret = val1 / val2
            End Select
        Catch ex As OverflowException
            Return DBNull.Value
        End Try
        Return ret
    End Function

    ''' <summary>計算過程の格納カラムの整数部桁数Overflowの場合、戻り値は0を返します。</summary>
    ''' <param name="val">格納する値</param>
    ''' <param name="precision">有効桁数</param>
    ''' <param name="scale">小数位</param>
    ''' <returns>計算過程格納変数（カラム）に格納する値を返します。</returns>
    ''' <remarks></remarks>
    Private Function RoundDecimalColumn(ByVal val As Object, Optional ByVal precision As Integer = 11, Optional ByVal scale As Integer = 3) As Object
        ' DBNull and non-numeric values pass through unchanged, so a DBNull from CalcByEnzanshiKbn
        ' stays DBNull.
        If val Is DBNull.Value OrElse Not IsNumeric(val) Then
            Return val
        End If

        Dim ret As Object = val
        ' The sign is stripped and the text split at the decimal point, so part 0 holds the
        ' integer digits and part 1, when present, the fraction digits.
        Dim decPart() As String = val.ToString.Replace("-", String.Empty).Split(".")

        '整数部が変数区分の桁あふれを起こすか。
        Dim length As Integer = precision - scale
        ' With the defaults 11 and 3, eight integer digits are allowed: 12345678.9 passes while
        ' 123456789.1 returns DBNull. When scale exceeds precision, length is negative and this
        ' check is skipped.
        If 0 <= length AndAlso length < decPart(0).Length Then
            Return DBNull.Value
        End If

        ' Rounding only happens when there are more fraction digits than scale: 1.23456 becomes
        ' 1.235 (away from zero), while 1.2 is returned unchanged.
        If 1 < decPart.Length AndAlso scale < decPart(1).Length Then
            ret = System.Math.Round(NDec(val), scale, MidpointRounding.AwayFromZero)
        End If
        Return ret
    End Function

    Private Function RoundDecimalColumnForP8S0(ByVal val As Object) As Object
        ' Eight integer digits and no fraction, so 1234.5 becomes 1235.
        Return Me.RoundDecimalColumn(val, 8, 0)
    End Function

    Private Function RoundDecimalColumnForP29S7(ByVal val As Object) As Object
        ' Twenty-two integer digits and up to seven fraction digits.
        Return Me.RoundDecimalColumn(val, 29, 7)
    End Function

    Private Function ConvertTaniFunToJikan(ByVal funValue As Decimal) As Decimal
        Dim jikan As Decimal = 0

        Dim keta7 As Decimal = funValue
        ' The input packs hours and minutes as h.mm, so 2.45 means 2 h 45 min; keta1 takes the
        ' whole hours through Math.RoundDown.
        Dim keta1 As Decimal = Math.RoundDown(keta7, 0)

        ' Whole hours become minutes, the fraction times 100 gives the remaining minutes, and the
        ' total over 60 is decimal hours: 2.45 gives (120 + 45) / 60 = 2.75.
        jikan = ((keta1 * 60) + ((keta7 - keta1) * 100)) / 60

        Return jikan
    End Function

    Private Function ConvertTaniFunToJikanRoundDown(ByVal funValue As Decimal, ByVal length As Integer) As Decimal
        ' Cuts the decimal hours to length places; with 0, the input 2.45 gives 2.
        Return Math.RoundDown(ConvertTaniFunToJikan(funValue), length)
    End Function

    Private Function ConvertTaniFunToJikanRound(ByVal funValue As Decimal, ByVal length As Integer) As Decimal
        ' Rounds the decimal hours away from zero; with 2 places, 1.20 becomes 1.3333... and then
        ' 1.33.
        Return System.Math.Round(ConvertTaniFunToJikan(funValue), length, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' 過去データ用の計算判定レコードを作成します。
    ''' </summary>
    ''' <param name="tekiyoDate"></param>
    ''' <param name="kyuyoShikyubiData"></param>
    ''' <param name="kyuyoCalcData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateKakotsukiHanteiData(ByVal tekiyoDate As String, ByVal kyuyoShikyubiData As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiDataTable, ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable) As CNkyKyuyoCalcHanteiData
        Dim ret As New CNkyKyuyoCalcHanteiData
        Dim seikyuCalcDataRow As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow

        Dim maxRirekiNo As Integer
        ' Only shikyubi rows with TekiyoYmd on or before tekiyoDate, compared as strings, and
        ' HenflgSofix 0 are counted.
        Dim tekiyoDateShkyubiData = kyuyoShikyubiData.AsEnumerable.Where(Function(v) v.Field(Of String)("TekiyoYmd") <= tekiyoDate AndAlso v.Field(Of String)("HenflgSofix") = "0")
        ' Max throws InvalidOperationException when no row passes the filter, so at least one
        ' qualifying shikyubi row is required; the same maximum goes into every output row.
        maxRirekiNo = tekiyoDateShkyubiData.Max(Function(v) v.Field(Of Integer)("RirekiNo"))

        '管理情報と適用期間に該当する全ての給与明細データを登録する
        Dim kyuyoCalcDatas As List(Of Object()) = kyuyoCalcData.OrderBy(Function(v) v.ShainNo).ThenBy(Function(v) v.RirekiNo).ThenBy(Function(v) v.KyuyoKeisanKbn).Select(Function(v) New Object() {
            v.ShainNo _
            , v.RirekiNo _
            , v.KyuyoKeisanKbn _
            , 0
        }).ToList
        ' Creates one judgement row per salary detail row, in ShainNo, RirekiNo, KyuyoKeisanKbn
        ' order. KoanSakuseiFlg starts False, so each row is picked up by the later joins that
        ' filter on it.
        kyuyoCalcDatas.ForEach(Sub(v As Object())
                                   seikyuCalcDataRow = ret.C_NkyKyuyoCalcHantei.NewC_NkyKyuyoCalcHanteiRow()
                                   seikyuCalcDataRow.BeginEdit()
                                   seikyuCalcDataRow.ShainNo = v(0)
                                   seikyuCalcDataRow.RirekiNo = v(1)
                                   seikyuCalcDataRow.KyuyoKeisanKbn = v(2)
                                   seikyuCalcDataRow.KoanSakuseiFlg = False
                                   seikyuCalcDataRow.MaxRirekiNo = maxRirekiNo
                                   seikyuCalcDataRow.EndEdit()

                                   ret.C_NkyKyuyoCalcHantei.AddC_NkyKyuyoCalcHanteiRow(seikyuCalcDataRow)
                               End Sub)
        ' Marks the added rows Unchanged, so the table is returned as base data rather than
        ' pending inserts.
        ret.C_NkyKyuyoCalcHantei.AcceptChanges()

        Return ret
    End Function

    Private Function CreateJikanNyuryokuKubunData(ByVal tekiyoDate As String, ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable _
                                       , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                       , ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable) As CNkyKyuyoJikanKbnData
        Dim ret As New CNkyKyuyoJikanKbnData

        ' Only the first basic info row is read, so basicInfoData needs at least one row; its
        ' JikanKbn decides which KintaiUnit the attendance rows must carry.
        Dim koumokuJikanKbn As String = basicInfoData(0).JikanKbn

        'セッションにある計算条件に該当する給与明細勤怠データのみを登録する
        Dim datas As List(Of Object()) = (From k In kyuyoCalcKintaiData _
                                          Let shainNo = k.Field(Of Integer)("ShainNo") _
                                          Let rirekiNo = k.Field(Of Integer)("RirekiNo") _
                                          Let kyuyoKeisanKbn = k.Field(Of Integer)("KyuyoKeisanKbn") _
                                          Let kintaiUnit = k.Field(Of String)("KintaiUnit") _
                                          Join v In kakotsukiData.Where(Function(p) p.KoanSakuseiFlg = False) _
                                          On shainNo Equals v.ShainNo And rirekiNo Equals v.RirekiNo And kyuyoKeisanKbn Equals v.KyuyoKeisanKbn _
                                          Where kintaiUnit = koumokuJikanKbn _
                                          Select New Object() {
                                              New Long() {shainNo, rirekiNo, kyuyoKeisanKbn} _
                                              , New Decimal() {k("Jikan") _
                                                               , Me.ConvertTaniFunToJikanRoundDown(k("Fun"), 0) _
                                                               , Me.ConvertTaniFunToJikanRound(k("Fun"), 2)} _
                                              , New Decimal() {Me.ConvertTaniFunToJikanRoundDown(k("KeisanFun"), 0) _
                                                               , Me.ConvertTaniFunToJikanRound(k("KeisanFun"), 2)}
                                          }).ToList

        '勤怠集計単位　＝　時分
        datas.ForEach(Sub(v As Object())
                          ' Only attendance rows whose three keys match a judgement row with
                          ' KoanSakuseiFlg False and whose KintaiUnit equals JikanKbn reach here;
                          ' each yields one time-class row.
                          Dim row As CNkyKyuyoJikanKbnData.C_NkyKyuyoJikanKbnRow
                          '分
                          row = ret.C_NkyKyuyoJikanKbn.NewC_NkyKyuyoJikanKbnRow
                          row.BeginEdit()
                          ' The tuple holds the keys first, then Jikan with Fun cut to whole hours
                          ' and Fun rounded to 2 places, then KeisanFun in the same two forms; a
                          ' Fun of 7.45 gives Fun 7 and FunTasu 7.75.
                          With DirectCast(v(0), IList)
                              row.ShainNo = .Item(0)
                              row.RirekiNo = .Item(1)
                              row.KyuyoKeisanKbn = .Item(2)
                          End With
                          With DirectCast(v(1), IList)
                              row.Jikan = .Item(0)
                              row.Fun = .Item(1)
                              row.FunTasu = .Item(2)
                          End With
                          With DirectCast(v(2), IList)
                              row.KeisanFun = .Item(0)
                              row.KeisanFunTasu = .Item(1)
                          End With
                          row.EndEdit()
                          ret.C_NkyKyuyoJikanKbn.AddC_NkyKyuyoJikanKbnRow(row)
                      End Sub)
        ' Rows are accepted as Unchanged before returning, as in CreateKakotsukiHanteiData.
        ret.C_NkyKyuyoJikanKbn.AcceptChanges()
        Return ret
    End Function

    ''' <summary>社会保険計算データを作成します。</summary>
    ''' <returns>社会保険計算テーブル</returns>
    ''' <remarks></remarks>
    Private Function CreateShakaihokenCalcData(ByVal tekiyoDate As String, _
                                               ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                               ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                               ByVal shainKanyuRirekiData As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiDataTable, _
                                               ByVal koyoRyoritsuData As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuDataTable, _
                                               ByVal shainRyoritsuData As NkyShainRyoritsuData.M_NkyShainRyoritsuDataTable, _
                                               ByVal shainToukyuRirekiData As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiDataTable, _
                                               ByVal shainHokenData As NkyShainHokenData.M_NkyShainHokenDataTable, _
                                               ByVal kyuyoKojoData As NkyKyuyoKojoData.M_NkyKyuyoKojoDataTable, _
                                               ByVal hokenData As NkyHokenData.M_NkyHokenDataTable, _
                                               ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                                               ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable) As CNkyKyuyoShahoCalcData

        Dim ret As New CNkyKyuyoShahoCalcData
        Dim row As CNkyKyuyoShahoCalcData.C_NkyKyuyoShahoCalcRow
        ' Index 0 is read here, so basicInfoData must hold at least one row.
        Dim hokenChoshuKubun As String = basicInfoData(0).HokenChoshuKbn
        Dim kyuyoShiharaiKubun As String = basicInfoData(0).KyuyoShiharaiKbn

        '保険種別別、項目属性コードの設定
        Dim codeDic As New Dictionary(Of Integer, String) From {
            {1, "001"},     '厚生年金
            {2, "002"},     '健康保険
            {3, "003"},     '雇用保険
            {4, "004"},     '介護保険
            {5, "006"}      '子ども子育て拠出金
        }

        '保険種別分のデータを作成しておく
        Dim hokenShubetsuData As New DataTable("hokenShubetsuData")
        ' A small table of the five insurance kinds lets the query below cross join each salary
        ' row with every kind.
        hokenShubetsuData.Columns.AddRange({
            New DataColumn("HokenShubetsu", System.Type.GetType("System.Int32")),
            New DataColumn("KoumokuZokuseiCode", System.Type.GetType("System.String"))
        })
        Dim newRow As DataRow = Nothing
        For Each key As Integer In codeDic.Keys
            newRow = hokenShubetsuData.NewRow
            newRow.BeginEdit()
            newRow("HokenShubetsu") = key
            newRow("KoumokuZokuseiCode") = codeDic(key)
            newRow.EndEdit()
            hokenShubetsuData.Rows.Add(newRow)
        Next
        hokenShubetsuData.AcceptChanges()

        'セッションにある計算条件に該当する給与明細データまたは計算過程データのみを登録する
        Dim kyuyoCalcDatas As List(Of Object()) = (
            From k In kyuyoCalcData _
            Join v In kakotsukiData.Where(Function(p) p.KoanSakuseiFlg = False) _
            On k.ShainNo Equals v.ShainNo And k.RirekiNo Equals v.RirekiNo And k.KyuyoKeisanKbn Equals v.KyuyoKeisanKbn _
            From hokenShubetsu In hokenShubetsuData _
            Join s In shainInfoData On k.ShainNo Equals s.ShainNo _
            Select New Object() {k, v, hokenShubetsu}
        ).ToList
        ' Salary rows are joined to KoanSakuseiFlg False judgement rows on the three keys,
        ' multiplied by the five kinds, and kept only when their ShainNo appears in shainInfoData.
        ' Two matching salary rows therefore give ten rows, and a second shainInfoData row with
        ' the same ShainNo repeats the set.
        kyuyoCalcDatas.ForEach(Sub(v As Object())
                                   row = ret.C_NkyKyuyoShahoCalc.NewC_NkyKyuyoShahoCalcRow()
                                   row.BeginEdit()
                                   With DirectCast(v(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)
                                       row.ShainNo = .ShainNo
                                       row.RirekiNo = .RirekiNo
                                       row.KyuyoKeisanKbn = .KyuyoKeisanKbn
                                   End With
                                   ' Only the keys and HokenShubetsu are filled; the attribute
                                   ' code from the kind table is not copied into the row.
                                   row.HokenShubetsu = v(2)("HokenShubetsu")
                                   row.EndEdit()
                                   ret.C_NkyKyuyoShahoCalc.AddC_NkyKyuyoShahoCalcRow(row)
                               End Sub)
        ret.C_NkyKyuyoShahoCalc.AcceptChanges()

        Return ret
    End Function

    ''' <summary>
    ''' 厚生年金、健康保険が計算すべき月か判定する
    ''' </summary>
    ''' <param name="kyuyoShkyubi"></param>
    ''' <param name="hokenChoshuKubun"></param>
    ''' <param name="startYMD"></param>
    ''' <param name="endYMD"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsHokenChoshyuTsuki(ByVal kyuyoShkyubi As Date _
                                         , ByVal hokenChoshuKubun As String _
                                         , ByVal startYMD As String _
                                         , ByVal endYMD As String) As Boolean

        ' Any code other than 0 or 1 returns False.
        Dim isCheck As Boolean = False
        Dim rekiYmd As Date

        '保険料徴収区分が0・1の場合、社員情報の支給日を適用日する。
        If {"0", "1"}.Contains(hokenChoshuKubun) Then
            If "0".Equals(hokenChoshuKubun) Then
                ' Code 0 takes the last day of the pay month (first of the next month minus one
                ' day) and code 1 the last day of the month before. Pay on the 25th of month M
                ' gives the end of M for code 0 and the end of M-1 for code 1. AddMonths also
                ' carries the year from December into January.
                rekiYmd = New Date(kyuyoShkyubi.AddMonths(1).Year, kyuyoShkyubi.AddMonths(1).Month, 1).AddDays(-1)
            ElseIf "1".Equals(hokenChoshuKubun) Then
                rekiYmd = New Date(kyuyoShkyubi.Year, kyuyoShkyubi.Month, 1).AddDays(-1)
            End If
            ' The reference day is formatted as yyyyMMdd to match the string bounds that
            ' IsTekiyoRange compares.
            isCheck = Me.IsTekiyoRange(rekiYmd.ToString("yyyyMMdd"), startYMD, endYMD)
        End If

        Return isCheck
    End Function

    ''' <summary>
    ''' 雇用保険が計算すべき月か判定する
    ''' </summary>
    ''' <param name="kyuyoShkyubi"></param>
    ''' <param name="kyuyoShiharaiKubun"></param>
    ''' <param name="startYMD"></param>
    ''' <param name="endYMD"></param>
    ''' <param name="basicInfoData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsKoyoHokenChoshyuTsuki(ByVal kyuyoShkyubi As System.DateTime _
                                         , ByVal kyuyoShiharaiKubun As String _
                                         , ByVal startYMD As String _
                                         , ByVal endYMD As String _
                                         , ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable) As Boolean
        Dim isCheck As Boolean = False
        Dim rekiYmd As Date
        ' Codes other than 0 and 1 return False. For both codes, a pay date on the 1st or 2nd
        ' while KyuyoShiharaibi is 31 is shifted back a month. basicInfoData(0) is only read for
        ' those days, because AndAlso short-circuits.
        If {"0", "1"}.Contains(kyuyoShiharaiKubun) Then
            If "0".Equals(kyuyoShiharaiKubun) Then
                '当月払い
                If (kyuyoShkyubi.Day = 1 OrElse kyuyoShkyubi.Day = 2) AndAlso _
                   basicInfoData(0).KyuyoShiharaibi = 31 Then
                    rekiYmd = New Date(kyuyoShkyubi.Year, kyuyoShkyubi.Month, 1).AddDays(-1)
                Else
                    ' Current-month pay otherwise uses the pay date itself; the shifted case uses
                    ' the end of the previous month.
                    rekiYmd = kyuyoShkyubi
                End If
            ElseIf "1".Equals(kyuyoShiharaiKubun) Then
                '翌月払い
                If (kyuyoShkyubi.Day = 1 OrElse kyuyoShkyubi.Day = 2) AndAlso _
                   basicInfoData(0).KyuyoShiharaibi = 31 Then
                    ' Next-month pay on the 1st or 2nd goes back two months: pay on the 2nd of
                    ' month M gives the last day of M-2.
                    rekiYmd = New Date(kyuyoShkyubi.Year, kyuyoShkyubi.Month, 1).AddMonths(-1).AddDays(-1)
                Else
                    ' Next-month pay otherwise uses the last day of the month before the pay date.
                    rekiYmd = New Date(kyuyoShkyubi.Year, kyuyoShkyubi.Month, 1).AddDays(-1)
                End If
            End If
            ' The yyyyMMdd format drops any time part of kyuyoShkyubi, so only the calendar day is
            ' compared.
            isCheck = Me.IsTekiyoRange(rekiYmd.ToString("yyyyMMdd"), startYMD, endYMD)
        End If

        Return isCheck
    End Function

End Class
