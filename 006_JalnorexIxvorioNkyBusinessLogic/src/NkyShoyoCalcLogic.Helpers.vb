' Provides helper routines for a calculation class: one pre-step that writes an ID into the
' special-case calculation table, plus small checks and conversions that rely only on their
' arguments. UpdateTokureiKeisan3 filters the master table with IsTekiyoRange and pairs rows
' through IsHokenShubetsuID1To4. It keeps the smallest GyoID found for each KanriID in a local
' table, then copies that value into Shisetsu_KojoID on the matching rows. The other helpers
' compare dates as yyyyMMdd strings or Date values, round or null out decimals that do not fit a
' column, test an age threshold, and build or map insurance-type codes.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Collection
Imports Jalnorex.Ixvorio.Framework.Library.Enumeration
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyGeneralKanriData
Imports Jalnorex.Ixvorio.Nky.Data.NkySaimuShoriData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoChangeData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoJissekiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoKanriShokujokeiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoKeisanYojitsuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoStarinCalcHoshuData
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data.NkySysKanriData
Imports Jalnorex.Ixvorio.Nky.DataAccess.MergeSupportDataAccess

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "UpdateTokureiKeisan3"
    ''' <summary>
    ''' 【実施_04】
    ''' 前処理（特例計算用データ更新）．特例適用計算のために、計算データの更新を行います
    ''' </summary>
    ''' <param name="densankiTokureiCalcData">今回申請電算機特例適用計算テーブルデータ</param>
    ''' <param name="tekiyoDate">計算基準日yyyyMMdd</param>
    ''' <param name="kakotsukiData">過去月判定データ</param>
    ''' <param name="gensenTokurei3Data">源泉特例3マスタテーブルデータ</param>
    ''' <remarks></remarks>
    Private Sub UpdateTokureiKeisan3(densankiTokureiCalcData As CNkyShoyoDensankiTokureiCalcData.C_NkyShoyoDensankiTokureiCalcDataTable, tekiyoDate As String, _
                                     kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                     gensenTokurei3Data As NkyKyuyoGensenTokurei3Data.M_NkyKyuyoGensenTokurei3DataTable)

        ' 病院…更新中に見つかった社員の主勤務病院を重複排除してためていくテーブル
        Dim subMinGyoIDData As New DataTable("subMinGyoIDData")
        ' Holds one row per KanriID with the smallest GyoID among the matching master rows. It
        ' serves as the lookup side of a group join below.
        With subMinGyoIDData.Columns
            .AddRange(New DataColumn() {New DataColumn("KanriID", GetType(Integer)), New DataColumn("MinGyoID", GetType(Integer))})
        End With

        ' 特例免除対象者一覧データループ
        Dim kakuteiData = _
                From dens In densankiTokureiCalcData _
                Join gensen In gensenTokurei3Data.AsEnumerable().Where(Function(r) IsTekiyoRange(tekiyoDate, r)) _
                On IsHokenShubetsuID1To4(dens.HokenShubetsu) Equals IsHokenShubetsuID1To4(gensen.Field(Of Integer)("HokenShubetsu")) _
                Where dens.KanriID = gensen.Field(Of Integer)("KanriID") AndAlso dens.HokenJokenID = gensen.Field(Of Integer)("HokenJokenID") _
                Group By KanriID = dens.KanriID Into Group _
                Select KanriID, MinGyoID = Group.Min(Function(x) x.gensen.Field(Of Integer)("GyoID"))
        ' The query runs when ToList is called. The join key on both sides is the Boolean from
        ' IsHokenShubetsuID1To4, so HokenShubetsu 2 pairs with a master row of type 3 (both True),
        ' and a type outside 1–4 pairs with any master type outside 1–4. The Where clause then
        ' narrows the pairs to the same KanriID and HokenJokenID.
        kakuteiData.ToList().ForEach(Sub(k) subMinGyoIDData.Rows.Add(k.KanriID, k.MinGyoID))

        ' Marks the added rows Unchanged; the table is only read after this.
        subMinGyoIDData.AcceptChanges()

        ' 申請電産の計算データに反映する
        Dim joinData = _
                From dens In densankiTokureiCalcData _
                Join calcHantei In kakotsukiData.AsEnumerable().Where(Function(h) h.IsNull("TekiyoYm")) _
                On dens.KanriID Equals calcHantei.KanriID And dens.HokenJokenID Equals calcHantei.HokenJokenID And dens.HokenShubetsu Equals calcHantei.HokenShubetsu _
                Group Join k In subMinGyoIDData.AsEnumerable() _
                On dens.KanriID Equals k.Field(Of Integer)("KanriID") Into kakuteis = Group _
                From kakutei In kakuteis.DefaultIfEmpty() _
                Group Join g In gensenTokurei3Data.AsEnumerable().Where(Function(r) IsTekiyoRange(tekiyoDate, r)) _
                On If(kakutei Is Nothing, 0, kakutei.Field(Of Integer)("MinGyoID")) Equals g.Field(Of Integer)("GyoID") Into gensens = Group _
                From gensen In gensens.DefaultIfEmpty()
        ' A row survives only if the inner join finds a judgement row with the same three keys and
        ' a null TekiyoYm. kakutei and gensen are left joins. When no kakutei exists, key 0 is
        ' used for the GyoID lookup, so the null check on kakutei below still skips the row. A row
        ' repeated by several matches is written with the same value each time.
        joinData.ToList().ForEach(Sub(j)
                                      ' 計算用：取得した情報をセット
                                      If j.kakutei IsNot Nothing AndAlso j.gensen IsNot Nothing Then
                                          ' Writes the minimum GyoID itself. gensen is used only
                                          ' to confirm that an in-range master row with that GyoID
                                          ' exists.
                                          j.dens.Shisetsu_KojoID = j.kakutei.Field(Of Integer)("MinGyoID")
                                      End If
                                  End Sub)

        ' Commits the Shisetsu_KojoID edits, so these rows end with RowState Unchanged rather than
        ' Modified.
        densankiTokureiCalcData.AcceptChanges()

    End Sub
#End Region

#Region "計算処理の中で使われる子処理"

#Region "期間範囲の判定"
#Region "IsTekiyoRange"
    ''' <summary>
    ''' 指定日付が適用範囲に入っているか判定するオーバーロード関数
    ''' </summary>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="startYmd">開始年月日</param>
    ''' <param name="endYmd">終了年月日</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function IsTekiyoRange(ByVal tekiyoDate As String, ByVal startYmd As String, ByVal endYmd As String) As Boolean
        '日付型ではなく文字列型で比較を行う
        If startYmd > tekiyoDate OrElse endYmd < tekiyoDate Then
            ' Both bounds are inclusive: a tekiyoDate equal to startYmd or endYmd returns True.
            ' String order matches date order only when all three values share the same
            ' fixed-width digit form, e.g. start "20240101", end "20241231", tekiyo "20240615"
            ' gives True.
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Overload used as a row filter in UpdateTokureiKeisan3; it reads the row's StartYmd and
    ''' EndYmd columns through NStr.
    ''' </summary>
    Private Function IsTekiyoRange(ByVal tekiyoDate As String, ByVal row As DataRow) As Boolean
        Dim startYmd As String = NStr(row.Item("StartYmd"))
        Dim endYmd As String = NStr(row.Item("EndYmd"))

        Return (IsTekiyoRange(tekiyoDate, startYmd, endYmd))
    End Function

    ''' <summary>
    ''' Formats the Date as yyyyMMdd so it compares in the same string form as the row's columns.
    ''' </summary>
    Private Function IsStartEndYmdRange(ByVal targetDate As Date, ByVal row As DataRow) As Boolean
        Dim tekiyoDate As String = targetDate.ToString("yyyyMMdd")

        Dim startYmd As String = NStr(row.Item("StartYmd"))
        Dim endYmd As String = NStr(row.Item("EndYmd"))

        Return (IsTekiyoRange(tekiyoDate, startYmd, endYmd))
    End Function
#End Region
#End Region

#Region "値の丸めを行う"
#Region "RoundDecimalColumn"
    ''' <summary>
    ''' 丸めを行う_
    ''' 入力される値の型が Boolean, Byte, Integer, SByte, Long, Short の場合
    ''' 小数点に変換された後に丸めが行われます
    ''' </summary>
    ''' <param name="val">対象となる値 [指定可能な型, なし (null), or DBNull]</param>
    ''' <param name="precision">有効桁数 [null 可能でない場合は正の整数]</param>
    ''' <param name="scale">小数点以下の有効桁数 [null 可能でない場合は正の整数]</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RoundDecimalColumn(ByVal val As Object, Optional ByVal precision As Integer = 11, Optional ByVal scale As Integer = 3) As Object

        ' null の場合はスキップする
        If val Is System.DBNull.Value OrElse Not IsNumeric(val) Then
            Return val
        End If

        Dim res As Object = val
        ' Drops the minus sign and splits at ".", so vals(0) holds the integer digits and vals(1),
        ' if present, the fractional digits. With the defaults (precision 11, scale 3), num is 8:
        ' "123456789.5" has 9 integer digits and becomes DBNull, while "-12.34567" has 5
        ' fractional digits and rounds to -12.346.
        Dim vals As String() = val.ToString().Replace("-", String.Empty).Split(".")
        Dim num As Integer = precision - scale

        ' 指定桁数 (整数部部分) を超える場合は入力列を null とする
        If (0 <= num AndAlso num < vals(0).Length) Then
            ' The integer-part check takes priority over rounding. When scale exceeds precision,
            ' num is negative and this check is skipped.
            res = System.DBNull.Value
        ElseIf ((1 < vals.Length) AndAlso (scale < vals(1).Length)) Then
            ' Rounds only when there are more fractional digits than scale. Otherwise the original
            ' object is returned with its own type, e.g. "12.3" is returned unchanged.
            res = Math.Round(NDec(val), scale, MidpointRounding.AwayFromZero)
        End If

        Return res
    End Function

    ''' <summary>
    ''' 四捨五入を行う
    ''' </summary>
    ''' <param name="val">対象となる値</param>
    ''' <returns>処理後の値</returns>
    ''' <remarks>
    ''' 【NOTE】
    ''' 有効桁数8桁、小数点以下0桁で四捨五入を行う処理を共通化する
    ''' </remarks>
    Private Function RoundDecimalColumnForP8S0(ByVal val As Object) As Object
        ' With precision 8 and scale 0, num is 8: 123.5 rounds away from zero to 124, 2.5 to 3,
        ' and a 9-digit integer part gives DBNull.
        Return RoundDecimalColumn(val, 8, 0)
    End Function
#End Region
#End Region

#Region " 支給日の範囲判定 "
    Private Function IsFromJan1ToBeforeShikyubiRange(ByVal shikyubi As Date, ByVal calcShikyubi As Date) As Boolean
        Dim unyoStart As New Date(calcShikyubi.Year, 1, 1)
        ' Range runs from January 1 of calcShikyubi's year to the day before calcShikyubi. A
        ' shikyubi equal to calcShikyubi returns False, as does one from the previous year.
        If Not (unyoStart <= shikyubi AndAlso shikyubi <= calcShikyubi.AddDays(-1)) Then Return False
        Return True
    End Function

    Private Function IsFromJan1ToShikyubiRange(ByVal shikyubi As Date, ByVal calcShikyubi As Date) As Boolean
        Dim unyoStart As New Date(calcShikyubi.Year, 1, 1)
        ' Same range as the previous helper, except that calcShikyubi itself is included.
        If Not (unyoStart <= shikyubi AndAlso shikyubi <= calcShikyubi) Then Return False
        Return True
    End Function

    Private Function IsShikyubiNendoRange(ByVal shikyubi As Date, ByVal calcShikyubi As Date) As Boolean
        ' The start is April 1 of the fiscal year that holds calcShikyubi. For a calcShikyubi
        ' from January to March, that is April 1 of the previous calendar year.
        Dim unyoStart As New Date(If(calcShikyubi.Month < 4, calcShikyubi.Year - 1, calcShikyubi.Year), 4, 1)
        ' The end excludes calcShikyubi. When calcShikyubi is April 1, the end falls before the
        ' start, so the result is False for every shikyubi.
        If Not (unyoStart <= shikyubi AndAlso shikyubi <= calcShikyubi.AddDays(-1)) Then Return False
        Return True
    End Function
#End Region

#Region "支払月が２月かどうかを判定する"
    ''' <summary>
    ''' 支払月が２月かどうかを判定するオーバーロード
    ''' </summary>
    ''' <param name="month">月</param>
    ''' <param name="day">日</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsFebruaryShiharaibi(ByVal month As Integer, ByVal day As Integer) As Boolean
        Dim isFebruary As Boolean = False

        ' Only the month decides: day is checked against 1–29 alone, not against the actual length
        ' of February in any year.
        If month = 2 AndAlso 1 <= day AndAlso day <= 29 Then
            isFebruary = True
        End If

        Return isFebruary
    End Function
#End Region

#Region "保険種別が１から４かどうかを判定する"
    ''' <summary>
    ''' Used as a join key in UpdateTokureiKeisan3, where it splits rows into two groups: types 1–4
    ''' and all others.
    ''' </summary>
    Private Function IsHokenShubetsuID1To4(ByVal hokenshubetsuID As Integer) As Boolean
        Dim isOK As Boolean = False

        Dim arr = New Integer() {1, 2, 3, 4}

        If arr.Contains(hokenshubetsuID) Then
            isOK = True
        End If

        Return isOK
    End Function
#End Region

#Region "雇用保険かどうかを判定する"
    ''' <summary>
    ''' True only for type 5.
    ''' </summary>
    Private Function IsKoyohoken(ByVal hokenshubetsuID As Integer) As Boolean
        Dim isOK As Boolean = False

        If 5 = hokenshubetsuID Then
            isOK = True
        End If

        Return isOK
    End Function
#End Region

#Region "IsKoyoHokenryoMenjo"
    ''' <summary>
    ''' 雇用保険料免除の対象かどうか判定する
    ''' </summary>
    ''' <param name="birthday">生年月日</param>
    ''' <param name="tekiyoDate">適用年月日</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsKoyoHokenryoMenjoTonen(ByVal birthday As Date, ByVal tekiyoDate As String) As Boolean
        ' Uses April 1 of tekiyoDate's own year as the reference date.
        Return IsExempt(birthday, tekiyoDate, False)
    End Function

    ''' <summary>
    ''' 雇用保険料免除の対象かどうか判定する（前年）
    ''' </summary>
    ''' <param name="birthday">生年月日</param>
    ''' <param name="tekiyoDate">適用年月日</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsKoyoHokenryoMenjoZennen(ByVal birthday As Date, ByVal tekiyoDate As String) As Boolean
        ' Uses April 1 of the year before tekiyoDate's year as the reference date.
        Return IsExempt(birthday, tekiyoDate, True)
    End Function

    ''' <summary>
    ''' 雇用免除判定
    ''' </summary>
    ''' <param name="birthday">生年月日</param>
    ''' <param name="tekiyoDate">適用年月日</param>
    ''' <param name="isZenNen">基準年に－１するかのフラグ True:する/False:しない</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsExempt(ByVal birthday As Date, ByVal tekiyoDate As String, ByVal isZenNen As Boolean) As Boolean
        Dim isOk As Boolean = False

        Dim m As Integer = 0

        ' ４月２日以降の４月生まれの人は判定年数から１を引く
        If (birthday.Month = 4 AndAlso "0401" <> birthday.ToString("MMdd")) Then
            ' Takes one year off for birthdays from April 2 to April 30. A birthday on April 1
            ' keeps m = 0.
            m = 1
        Else
            m = 0
        End If

        '４月１日時点
        Dim shikenDate As String = String.Format("{0}/{1}/{2}", tekiyoDate.Substring(0, 4), "04", "01")

        Dim nengatsukei As Integer = 0
        If isZenNen Then
            '前年
            nengatsukei = -1
        End If

        '判定年数
        If 64 <= ((DateDiff(DateInterval.Month, birthday, Date.Parse(shikenDate).AddYears(nengatsukei)) / 12) - m) Then
            ' DateDiff in months counts month boundaries crossed and ignores the day, and / gives
            ' a fractional result. With the reference year called Y, someone born in May of Y-64
            ' gets 767/12 ≈ 63.9 (False), someone born in March gets 769/12 ≈ 64.08 (True), and
            ' April 1 gives 64 (True). April 2–30 gives 64 minus 1 (False).
            isOk = True
        End If

        Return isOk
    End Function

#End Region

#Region "社員前年管理IDの取得"
    ''' <summary>
    ''' 前年度を基準とした履歴が存在すれば対象年月時点の内部IDより同一の内部IDを持つ社員の前年時点での社員情報を取得する
    ''' </summary>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="shainInfoData">対象年月時点の社員情報データ</param>
    ''' <returns>対象社員の前年基準の管理ID</returns>
    ''' <remarks></remarks>
    Private Function GetShainZennenKanriID(ByVal naibuID As Integer, ByVal kanriID As Integer, _
                                     ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable) As Integer

        ' Returns the KanriID of the first row in table order with the same NaibuID and a
        ' different KanriID, or 0 (the Integer default) when no such row exists.
        Return (From s In shainInfoData Where s.NaibuID = naibuID AndAlso s.KanriID <> kanriID Select zennenKanriID = s.KanriID).FirstOrDefault
    End Function

#End Region


#Region "計算の中で使われる子処理（テンポラリデータテーブルの生成）"

#Region "保険種別項目属性用テンポラリデータテーブル生成関数"
    ''' <summary>
    ''' 入力で 保険種別の 1 から 5に対応する項目属名称を返す
    ''' </summary>
    ''' <returns>保険種別と項目属性名称のデータテーブル</returns>
    ''' <remarks></remarks>
    Private Function CreateTempTableHokenShubetsuKomokuZokusei() As DataTable

        ' Types 1–4 map to "001"–"004" and type 5 maps to "006".
        Dim hokenShubetsuKomokuZokusei As New System.Collections.Generic.Dictionary(Of Integer, String)() From {
            {1, "001"},
            {2, "002"},
            {3, "003"},
            {4, "004"},
            {5, "006"}
        }

        Dim tempTable As New DataTable("hokenShubetsuData")
        With tempTable.Columns
            ' These type lookups resolve to Integer and String columns.
            .AddRange(New DataColumn() {New DataColumn("HokenShubetsu", System.Type.GetType("System.Int32")),
                                        New DataColumn("KoumokuZokuseiCode", System.Type.GetType("System.String"))})

        End With

        Dim r As DataRow = Nothing
        For Each key As Integer In hokenShubetsuKomokuZokusei.Keys
            r = tempTable.NewRow()
            r.BeginEdit()
            r("HokenShubetsu") = key
            r("KoumokuZokuseiCode") = hokenShubetsuKomokuZokusei(key)
            r.EndEdit()
            tempTable.Rows.Add(r)
        Next key

        ' Leaves every row Unchanged before the table is returned.
        tempTable.AcceptChanges()

        Return tempTable
    End Function
#End Region

#End Region

#Region "特定ケース判定用関数"
    ''' <summary>
    ''' 項目属性の保険種別を料率の保険種別に変換する
    ''' </summary>
    ''' <param name="komokuZokuseiHokenShubetsu">項目属性の保険種別</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConvertKomokuZokuseiHokenShubetsuToRyoritsuHokenshubetsu(ByVal komokuZokuseiHokenShubetsu As Integer) As Integer
        Dim ryoritsuHokenshubetsu As Integer

        ryoritsuHokenshubetsu = komokuZokuseiHokenShubetsu

        Dim taishogai As Integer() = {4, 5}

        ' Types 4 and 5 shift up by one (4 becomes 5, 5 becomes 6), and every other value is
        ' returned unchanged. For example, 3 stays 3.
        If taishogai.Contains(komokuZokuseiHokenShubetsu) Then
            ryoritsuHokenshubetsu += 1
        End If

        Return ryoritsuHokenshubetsu
    End Function
#End Region
#End Region
End Class
