' Builds one new T_NkyShahoSantei row for the employee at row i of t_NkyRevision and adds it to
' that work table. Identity and organisation fields are copied first. Then, for the three
' consecutive months that begin at m_SanteiKaishiYm, it fills in the month numbers, the
' ShiharaiKisoNissu day counts and the KinsenShiharai and GenbutsuShiharai amounts. Each month is
' read from the current-year tables when its year equals FromJigyoNendo.Year, and otherwise from
' the t_Prev/m_Prev tables under the prior-year zennenKanriID. Finally it sets the Jyuzen
' remuneration and grade values, JyuzenKaiteiTsuki and TekiyoKaishiYm, which depend on the form
' fields santeiKbn and isTokureiYokugetsu.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Math
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway.ShahoTeiji


Partial Public Class frmShahoRevision
    Inherits frmNkyBase


    ''' <summary>
    ''' 社保予定データ設定処理
    ''' </summary>
    ''' <param name="i"></param>
    ''' <remarks></remarks>
    Private Sub setNewShahoSanteiDataSet(ByVal i As Integer)
        ' 給与計算マスターデータ
        Dim kanriID As String
        ' Per-month result arrays, with suffixes 1 to 3 for the three months. In the prior-year
        ' path they stay Nothing when there is no zennenKanriID, which is why later checks test
        ' IsNot Nothing before Length.
        Dim dr_kyuyoMeisaiKintai1() As DataRow
        Dim dr_kyuyoMeisaiKintai2() As DataRow
        Dim dr_kyuyoMeisaiKintai3() As DataRow
        Dim dr_Percentage1() As DataRow
        Dim dr_Percentage2() As DataRow
        Dim dr_Percentage3() As DataRow
        Dim dr_Kekkin1() As DataRow
        Dim dr_Kekkin2() As DataRow
        Dim dr_Kekkin3() As DataRow
        Dim dr_Kintai003_1() As DataRow
        Dim dr_Kintai003_2() As DataRow
        Dim dr_Kintai003_3() As DataRow
        Dim dr_shainTanka1 As DataRow()
        Dim dr_shainTanka2 As DataRow()
        Dim dr_shainTanka3 As DataRow()
        Dim dr_Calender1() As DataRow
        Dim dr_Calender2() As DataRow
        Dim dr_Calender3() As DataRow
        Dim dr_kyuyoMeisai1() As DataRow
        Dim dr_kyuyoMeisai2() As DataRow
        Dim dr_kyuyoMeisai3() As DataRow
        Dim dr_BasicInfo1() As DataRow
        Dim dr_BasicInfo2() As DataRow
        Dim dr_BasicInfo3() As DataRow
        Dim dr_KoyouKbnCalender1() As DataRow
        Dim dr_KoyouKbnCalender2() As DataRow
        Dim dr_KoyouKbnCalender3() As DataRow
        Dim dr_KinsenMeisai1() As DataRow
        Dim dr_KinsenMeisai2() As DataRow
        Dim dr_KinsenMeisai3() As DataRow
        ' kingaku and shiharaiKisoSum hold the calendar's KisanNissu (rounded) and
        ' ShoteiRoudouNissu for a month, and kisoNissu holds the absence-adjusted count before it
        ' is clamped at zero.
        Dim kingaku1 As Integer
        Dim kingaku2 As Integer
        Dim kingaku3 As Integer
        Dim shiharaiKisoSum1 As Integer
        Dim shiharaiKisoSum2 As Integer
        Dim shiharaiKisoSum3 As Integer
        Dim kisoNissu1 As Integer
        Dim kisoNissu2 As Integer
        Dim kisoNissu3 As Integer

        ' Unit-price rows for all three months. They are re-selected inside every month's block,
        ' so each block can produce a non-zero i_ShushaNissu on its own.
        Dim dr_ShainKyuyoTanka1 As DataRow()
        Dim dr_ShainKyuyoTanka2 As DataRow()
        Dim dr_ShainKyuyoTanka3 As DataRow()

        ' Grade history, insurance enrolment history and the date-qualified revision rows. All are
        ' used to decide the Jyuzen (previous) remuneration and grade values.
        Dim shainToukyu As DataRow()
        Dim shainHoken As DataRow()
        Dim dr_ShainToukyuHoren As DataRow()
        Dim dr_KenpoShikaku As DataRow()
        Dim dr_KounenShikaku As DataRow()

        ' Enrolment rows with ShikakuShutokuKbn = 2. When they exist, the previous values are
        ' taken without the date qualification check.
        Dim goetsuKbn1 As DataRow()
        Dim goetsuKbn2 As DataRow()
        Dim shahoKaishiYmd As String, shahoSoshitsuYmd As String


        ' 社保予定マスターデータセット
        Dim drSaiyo As Nky.Data.NkyShahoSanteiData.T_NkyShahoSanteiRow

        ' 社保予定マスターデータを生成

        drSaiyo = t_NkyShahoSantei.T_NkyShahoSantei.NewT_NkyShahoSanteiRow
        '=============================================================== DB項目設定
        drSaiyo.JimushoID = t_NkyRevision.Tables(0).Rows(i)("shain_JimushoID")
        ' The three IDs are copied without a DBNull check, so t_NkyRevision must always supply
        ' them.
        drSaiyo.NaibuID = t_NkyRevision.Tables(0).Rows(i)("shain_NaibuID")
        drSaiyo.KanriID = t_NkyRevision.Tables(0).Rows(i)("shain_KanriID")
        'include 社保定時改定を選択したら
        If santeiKbn = 1 Then
            ' When santeiKbn is 1 the row is stored with SanteiKbn 0; any other santeiKbn stores
            ' 2.
            drSaiyo.SanteiKbn = Integer.Parse("0")
        Else
            drSaiyo.SanteiKbn = Integer.Parse("2") 'ver3.6
        End If
        ' m_SanteiKaishiYm is read as a "yyyyMM" string here and again below when the months and
        ' the application month are derived.
        drSaiyo.SanteiKaishiYm = m_SanteiKaishiYm
        ' **** 事業所コード
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("jigyosho_JigyoshoCode")) Then
            ' Each optional column is assigned only when it is not DBNull, so a missing value
            ' leaves the typed row's field unset instead of raising on assignment.
            drSaiyo.JigyoshoCode = t_NkyRevision.Tables(0).Rows(i)("jigyosho_JigyoshoCode")
        End If
        ' **** 事業所名
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("jigyosho_JigyoshoName")) Then
            drSaiyo.JigyoshoName = t_NkyRevision.Tables(0).Rows(i)("jigyosho_JigyoshoName")
        End If
        ' **** 部課コード
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("buka_BukaCode")) Then
            drSaiyo.BukaCode = t_NkyRevision.Tables(0).Rows(i)("buka_BukaCode")
        End If
        ' **** 部課名
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("buka_BukaName")) Then
            drSaiyo.BukaName = t_NkyRevision.Tables(0).Rows(i)("buka_BukaName")
        End If
        ' **** 健保コード + 整数の健保コード
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("shainHoken_KenpoCode")) Then
            drSaiyo.KenpoCode = t_NkyRevision.Tables(0).Rows(i)("shainHoken_KenpoCode")
            ' The same KenpoCode value is written to both the text field and the integer field.
            ' The integer copy depends on VB's implicit conversion of the column value.
            drSaiyo.IntKenpoCode = t_NkyRevision.Tables(0).Rows(i)("shainHoken_KenpoCode")
        End If
        ' **** 社員コード
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("shain_ShainCode")) Then
            drSaiyo.ShainCode = t_NkyRevision.Tables(0).Rows(i)("shain_ShainCode")
        End If
        ' **** 社員名
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("shain_ShainName")) Then
            drSaiyo.ShainName = t_NkyRevision.Tables(0).Rows(i)("shain_ShainName")
        End If
        '生年月日
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("shain_Birthday")) Then
            drSaiyo.Birthday = t_NkyRevision.Tables(0).Rows(i)("shain_Birthday")
        End If

        ' 対象月を取得する
        Dim kaishiMonth As Integer = CInt(Me.m_SanteiKaishiYm.Substring(4))

        Dim kaishiYear As Integer = CInt(Me.m_SanteiKaishiYm.Substring(0, 4))

        ' kisoYear1, kisoYear2 and kisoyear3 are form-level fields, not locals. Each one later
        ' chooses between the current-year and the prior-year tables for its month.
        drSaiyo.ShiharaiKisoTsuki1 = kaishiMonth
        kisoYear1 = kaishiYear
        If kaishiMonth >= 12 Then
            ' With a start month of 12 or more, month two is moved back by the constant and falls
            ' in the next calendar year. Otherwise it is simply the next month of the same year,
            ' for example 4 giving 5.
            drSaiyo.ShiharaiKisoTsuki2 = kaishiMonth - SANTEI_KISONISSU_TANJIKAN
            kisoYear2 = kaishiYear + 1
        Else
            drSaiyo.ShiharaiKisoTsuki2 = kaishiMonth + 1
            kisoYear2 = kaishiYear
        End If

        ' Month three wraps by subtracting 10 into the next year once the start month reaches the
        ' constant. Below it, month three is start month + 2, so a start month of 4 gives 6.
        If kaishiMonth >= SANTEI_KISONISSU_TANJIKAN Then
            drSaiyo.ShiharaiKisoTsuki3 = kaishiMonth - 10
            kisoyear3 = kaishiYear + 1
        Else
            drSaiyo.ShiharaiKisoTsuki3 = kaishiMonth + 2
            kisoyear3 = kaishiYear
        End If

        ' kanriID is spliced unquoted into every Select filter below, so the filter compares
        ' KanriID as a number.
        kanriID = t_NkyRevision.Tables(0).Rows(i)("shain_KanriID")

        ' zennenKanriID stays empty when the revision row has no prior-year ID. In that case every
        ' prior-year lookup is skipped and the affected months fall back to zero.
        Dim zennenKanriID As String = String.Empty
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i)("zennenKanriID")) Then
            zennenKanriID = t_NkyRevision.Tables(0).Rows(i)("zennenKanriID")
            ' The current-to-prior ID pair is recorded in kanriIDHash once for each processed row
            ' that has a prior-year ID.
            Me.kanriIDHash.Add(kanriID, zennenKanriID)
        End If

        ' i_ShushaNissu is set to 0 only here, before month one. Months two and three keep the
        ' value left by earlier months unless their own unit-price check assigns a new one.
        Dim i_ShushaNissu As Integer = 0
        kisoNissu1 = 0

        '①１月目　各月支払基礎日数計算&各月支払基礎日数を集計
        If kisoYear1 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then   ' 年度範囲内にある月の場合
            ' Current-year detail rows for month one, filtered by item attribute code. Code '001'
            ' with KoumokuKbn 1, '010', '008', and '003' with KoumokuKbn 6 each feed a different
            ' branch of the day-count calculation below.
            dr_kyuyoMeisaiKintai1 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '001' AND KoumokuKbn = 1")
            dr_Percentage1 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '010' ")
            dr_Kekkin1 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '008' ")
            dr_Kintai003_1 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '003' AND KoumokuKbn = 6")
            ' Only unit-price rows with KoumokuID 1 and a positive Tanka are counted here. Their
            ' presence decides whether the '003' value is added in the unit-price branch.
            dr_shainTanka1 = m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuID = 1 AND Tanka > 0")

            ' The calendar is selected by month only, without KanriID, because the calendar table
            ' is shared by all employees.
            dr_Calender1 = m_NkyCalender.M_NkyCalender.Select("Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
            dr_kyuyoMeisai1 = t_NkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & kanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki1)
            dr_BasicInfo1 = m_NkyBasicInfo.M_NkyBasicInfo.Select()
            ' The employment-class calendar is looked up only when a salary detail row exists,
            ' using that row's KoyouKbnID, with NInt used so a null ID does not throw. When no
            ' detail row exists, dr_KoyouKbnCalender1 stays Nothing.
            If dr_kyuyoMeisai1.Length > 0 Then dr_KoyouKbnCalender1 = m_NkyKoyouKbnCalender.M_NkyKoyouKbnCalender.Select(String.Format("KoyouKbnID = {0} AND Tsuki = {1}", NullReplace.NInt(dr_kyuyoMeisai1(0)("KoyouKbnID")), drSaiyo.ShiharaiKisoTsuki1))

            ' The unit-price rows of all three months are needed here, so month one alone can
            ' decide which of the two calculation branches applies.
            dr_ShainKyuyoTanka1 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
            dr_ShainKyuyoTanka2 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
            dr_ShainKyuyoTanka3 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)

            ' The sum is taken only when every one of the three months has unit-price rows. If any
            ' month has none, i_ShushaNissu stays 0 and month one uses the calendar-based
            ' calculation. Plain And evaluates all three Length tests.
            If dr_ShainKyuyoTanka1.Length > 0 And dr_ShainKyuyoTanka2.Length > 0 And dr_ShainKyuyoTanka3.Length > 0 Then
                ' This sums column 9 (Tanka) of the first two rows of each month's Tanka result.
                i_ShushaNissu = FirstTwoTanka(dr_ShainKyuyoTanka1) + FirstTwoTanka(dr_ShainKyuyoTanka2) + FirstTwoTanka(dr_ShainKyuyoTanka3)
            End If

        Else   ' 年度範囲内に無い月の場合

            ' Prior-year data is read under zennenKanriID, not kanriID, because the prior year's
            ' tables key the employee by that ID.
            If zennenKanriID.Equals(String.Empty) = False Then
                dr_kyuyoMeisaiKintai1 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '001' AND KoumokuKbn = 1")
                dr_Percentage1 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '010' ")
                dr_Kekkin1 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '008' ")
                dr_Kintai003_1 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuZokuseiCode = '003' AND KoumokuKbn = 6")

                dr_shainTanka1 = m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1 & " AND KoumokuID = 1 AND Tanka > 0")

                dr_kyuyoMeisai1 = t_PrevNkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & zennenKanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki1)

                dr_ShainKyuyoTanka1 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
                dr_ShainKyuyoTanka2 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
                dr_ShainKyuyoTanka3 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)

                If dr_ShainKyuyoTanka1.Length > 0 And dr_ShainKyuyoTanka2.Length > 0 And dr_ShainKyuyoTanka3.Length > 0 Then
                    i_ShushaNissu = FirstTwoTanka(dr_ShainKyuyoTanka1) + FirstTwoTanka(dr_ShainKyuyoTanka2) + FirstTwoTanka(dr_ShainKyuyoTanka3)
                End If
            End If

            ' The calendar and basic info are always read from the prior-year tables in this
            ' branch, even without a prior-year ID, because they do not depend on the employee.
            dr_Calender1 = m_PrevNkyCalender.M_NkyCalender.Select("Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
            dr_BasicInfo1 = m_PrevNkyBasicInfo.M_NkyBasicInfo.Select()

            ' The IsNot Nothing test is required here, since dr_kyuyoMeisai1 is never assigned
            ' when zennenKanriID is empty.
            If dr_kyuyoMeisai1 IsNot Nothing AndAlso dr_kyuyoMeisai1.Length > 0 Then
                dr_KoyouKbnCalender1 = m_PrevNkyKoyouKbnCalender.M_NkyKoyouKbnCalender.Select(String.Format("KoyouKbnID = {0} AND Tsuki = {1}", NullReplace.NInt(dr_kyuyoMeisai1(0)("KoyouKbnID")), drSaiyo.ShiharaiKisoTsuki1))
            End If
        End If

        ' 一月目の 基礎日数の計算
        If i_ShushaNissu > 0 Then
            ' Unit-price branch. The '010' value plus the '003' value is rounded with RoundUp at
            ' zero digits. For example, 10.5 and 2 give RoundUp(12.5, 0). The '003' value is only
            ' added when positive-Tanka unit-price rows exist for the month. Both values are read
            ' from column 10 by position.
            If dr_Percentage1.Length > 0 Then
                If dr_shainTanka1.Length > 0 Then
                    If dr_Kintai003_1.Length > 0 Then
                        drSaiyo.ShiharaiKisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage1(0)(10)) + NullReplace.NDec(dr_Kintai003_1(0)(10)), 0))
                    Else
                        drSaiyo.ShiharaiKisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage1(0)(10)), 0))
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage1(0)(10)), 0))
                End If
            Else
                ' Without a '010' row, the '003' value alone is used, and only when positive-Tanka
                ' unit prices exist; otherwise the count is 0.
                If dr_shainTanka1.Length > 0 Then
                    If dr_Kintai003_1.Length > 0 Then
                        drSaiyo.ShiharaiKisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Kintai003_1(0)(10)), 0))
                    Else
                        drSaiyo.ShiharaiKisoNissu1 = 0
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu1 = 0
                End If
            End If
        ElseIf i_ShushaNissu = 0 Then
            ' dr_kyuyoMeisai1 is Nothing only in the prior-year path with no zennenKanriID, and
            ' that month then counts 0 days. A negative i_ShushaNissu matches neither outer branch
            ' and leaves ShiharaiKisoNissu1 unset.
            If dr_kyuyoMeisai1 Is Nothing Then
                drSaiyo.ShiharaiKisoNissu1 = 0
            ElseIf dr_kyuyoMeisai1.Length > 0 Then

                ' カレンダー入力区分が標準月カレンダの場合
                If NullReplace.NStr(dr_BasicInfo1(0)("CalenderInputKbn")).Equals("0") OrElse dr_KoyouKbnCalender1.Length = 0 Then
                    ' The standard month calendar is used when CalenderInputKbn is "0" or the
                    ' employee's class has no calendar row for the month. The employment-class
                    ' calendar is used only for "1" with a matching row. Any other value leaves
                    ' kingaku1 and shiharaiKisoSum1 at 0.
                    kingaku1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Calender1(0)("KisanNissu")), 0))
                    shiharaiKisoSum1 = NullReplace.NInt(dr_Calender1(0)("ShoteiRoudouNissu"))
                ElseIf NullReplace.NStr(dr_BasicInfo1(0)("CalenderInputKbn")).Equals("1") Then
                    ' カレンダー入力区分が雇用区分別月カレンダの場合
                    kingaku1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_KoyouKbnCalender1(0)("KisanNissu")), 0))
                    shiharaiKisoSum1 = NullReplace.NInt(dr_KoyouKbnCalender1(0)("ShoteiRoudouNissu"))
                End If

                ' With no '008' row, or a '008' value of 0, the day count is the calendar's
                ' rounded KisanNissu, kingaku1.
                If dr_Kekkin1.Length > 0 Then
                    If NullReplace.NInt(dr_Kekkin1(0)(10)) = 0 Then
                        ' 欠勤日数＝０の場合
                        drSaiyo.ShiharaiKisoNissu1 = kingaku1
                    Else
                        ' 欠勤日数＞０の場合
                        If NullReplace.NInt(dr_Kekkin1(0)(10)) > 0 Then
                            If dr_kyuyoMeisaiKintai1.Length > 0 Then
                                ' A positive '008' value is subtracted from the '001' value. For
                                ' example, 20 and 2 give 18. The '001' and '008' values are both
                                ' read from column 10.
                                kisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_kyuyoMeisaiKintai1(0)(10)) - NullReplace.NDec(dr_Kekkin1(0)(10)), 0))
                            Else
                                ' Without a '001' row, the calendar's ShoteiRoudouNissu is the
                                ' base instead. For example, 21 and 2 give 19.
                                kisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(shiharaiKisoSum1) - NullReplace.NDec(dr_Kekkin1(0)(10)), 0))
                            End If
                        ElseIf NullReplace.NInt(dr_Kekkin1(0)(10)) < 0 Then
                            If dr_kyuyoMeisaiKintai1.Length > 0 Then
                                ' A negative '008' value is added, which also reduces the base.
                                ' For example, 20 and -1 give 19.
                                kisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_kyuyoMeisaiKintai1(0)(10)) + NullReplace.NDec(dr_Kekkin1(0)(10)), 0))
                            Else
                                kisoNissu1 = NullReplace.NInt(RoundUp(NullReplace.NDec(shiharaiKisoSum1) + NullReplace.NDec(dr_Kekkin1(0)(10)), 0))
                            End If
                        End If

                        ' The adjusted count is clamped, so a result below zero is stored as 0.
                        If kisoNissu1 >= 0 Then
                            drSaiyo.ShiharaiKisoNissu1 = kisoNissu1
                        Else
                            drSaiyo.ShiharaiKisoNissu1 = 0
                        End If
                    End If
                Else
                    ' Reached when the '008' selection returned no row, so no absence adjustment
                    ' applies.
                    drSaiyo.ShiharaiKisoNissu1 = kingaku1
                End If
            Else
                ' A salary detail selection that returned no rows means no pay for the month, so
                ' its day count is 0.
                drSaiyo.ShiharaiKisoNissu1 = 0
            End If
        End If

        ' 2月目　各月支払基礎日数
        kisoNissu2 = 0
        ' Month two follows the same steps as month one but uses ShiharaiKisoTsuki2 and kisoYear2.
        ' Its year can differ from month one's, so it may read from the other data set.
        If kisoYear2 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            dr_kyuyoMeisaiKintai2 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '001' AND KoumokuKbn = 1 ")
            dr_Percentage2 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '010' ")
            dr_Kekkin2 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '008' ")
            dr_Kintai003_2 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '003' AND KoumokuKbn = 6 ")
            dr_shainTanka2 = m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuID = 1 AND Tanka > 0")
            dr_Calender2 = m_NkyCalender.M_NkyCalender.Select("Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
            dr_kyuyoMeisai2 = t_NkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & kanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki2)
            dr_BasicInfo2 = m_NkyBasicInfo.M_NkyBasicInfo.Select()
            If dr_kyuyoMeisai2.Length > 0 Then dr_KoyouKbnCalender2 = m_NkyKoyouKbnCalender.M_NkyKoyouKbnCalender.Select(String.Format("KoyouKbnID = {0} AND Tsuki = {1}", NullReplace.NInt(dr_kyuyoMeisai2(0)("KoyouKbnID")), drSaiyo.ShiharaiKisoTsuki2))

            ' The three unit-price selections are re-run against this month's data set. If they
            ' all have rows, i_ShushaNissu is overwritten; otherwise the value from month one
            ' remains.
            dr_ShainKyuyoTanka1 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
            dr_ShainKyuyoTanka2 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
            dr_ShainKyuyoTanka3 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)

            ' When month one's data set yields a positive total and this month's does not qualify,
            ' month two still takes the unit-price branch using the earlier total.
            If dr_ShainKyuyoTanka1.Length > 0 And dr_ShainKyuyoTanka2.Length > 0 And dr_ShainKyuyoTanka3.Length > 0 Then
                i_ShushaNissu = FirstTwoTanka(dr_ShainKyuyoTanka1) + FirstTwoTanka(dr_ShainKyuyoTanka2) + FirstTwoTanka(dr_ShainKyuyoTanka3)
            End If

        Else   ' 年度範囲内に無い月の場合

            ' Prior-year selections for month two keyed by zennenKanriID. With no prior-year ID,
            ' the arrays stay Nothing and the day count falls to the Nothing check below.
            If zennenKanriID.Equals(String.Empty) = False Then
                dr_kyuyoMeisaiKintai2 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '001' AND KoumokuKbn = 1")
                dr_Percentage2 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '010' ")
                dr_Kekkin2 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '008' ")
                dr_Kintai003_2 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuZokuseiCode = '003' AND KoumokuKbn = 6")

                dr_shainTanka2 = m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2 & " AND KoumokuID = 1 AND Tanka > 0")
                dr_kyuyoMeisai2 = t_PrevNkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & zennenKanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki2)

                dr_ShainKyuyoTanka1 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
                dr_ShainKyuyoTanka2 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
                dr_ShainKyuyoTanka3 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)

                If dr_ShainKyuyoTanka1.Length > 0 And dr_ShainKyuyoTanka2.Length > 0 And dr_ShainKyuyoTanka3.Length > 0 Then
                    i_ShushaNissu = FirstTwoTanka(dr_ShainKyuyoTanka1) + FirstTwoTanka(dr_ShainKyuyoTanka2) + FirstTwoTanka(dr_ShainKyuyoTanka3)
                End If

            End If

            ' Shared prior-year calendar and basic info for month two, read regardless of the
            ' prior-year ID.
            dr_Calender2 = m_PrevNkyCalender.M_NkyCalender.Select("Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
            dr_BasicInfo2 = m_PrevNkyBasicInfo.M_NkyBasicInfo.Select()

            ' The employment-class calendar is chosen from the first salary detail row's
            ' KoyouKbnID, and only when that row exists.
            If dr_kyuyoMeisai2 IsNot Nothing AndAlso dr_kyuyoMeisai2.Length > 0 Then
                dr_KoyouKbnCalender2 = m_PrevNkyKoyouKbnCalender.M_NkyKoyouKbnCalender.Select(String.Format("KoyouKbnID = {0} AND Tsuki = {1}", NullReplace.NInt(dr_kyuyoMeisai2(0)("KoyouKbnID")), drSaiyo.ShiharaiKisoTsuki2))
            End If
        End If

        ' 二月目の 基礎日数の計算
        If i_ShushaNissu > 0 Then
            ' Unit-price branch for month two, with the same '010' plus '003' rounding as month
            ' one.
            If dr_Percentage2.Length > 0 Then
                If dr_shainTanka2.Length > 0 Then
                    If dr_Kintai003_2.Length > 0 Then
                        drSaiyo.ShiharaiKisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage2(0)(10)) + NullReplace.NDec(dr_Kintai003_2(0)(10)), 0))
                    Else
                        drSaiyo.ShiharaiKisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage2(0)(10)), 0))
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage2(0)(10)), 0))
                End If
            Else
                If dr_shainTanka2.Length > 0 Then
                    If dr_Kintai003_2.Length > 0 Then
                        drSaiyo.ShiharaiKisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Kintai003_2(0)(10)), 0))
                    Else
                        drSaiyo.ShiharaiKisoNissu2 = 0
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu2 = 0
                End If
            End If
        ElseIf i_ShushaNissu = 0 Then
            ' Calendar branch for month two, used when i_ShushaNissu is exactly 0. No salary data,
            ' or no detail row, gives 0 days.
            If dr_kyuyoMeisai2 Is Nothing Then
                drSaiyo.ShiharaiKisoNissu2 = 0
            ElseIf dr_kyuyoMeisai2.Length > 0 Then
                ' カレンダー入力区分が標準月カレンダの場合
                If NullReplace.NStr(dr_BasicInfo2(0)("CalenderInputKbn")).Equals("0") OrElse dr_KoyouKbnCalender2.Length = 0 Then
                    ' The calendar source is chosen by CalenderInputKbn and by whether an
                    ' employment-class calendar row exists, as for month one.
                    kingaku2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Calender2(0)("KisanNissu")), 0))
                    shiharaiKisoSum2 = NullReplace.NInt(dr_Calender2(0)("ShoteiRoudouNissu"))
                ElseIf NullReplace.NStr(dr_BasicInfo2(0)("CalenderInputKbn")).Equals("1") Then
                    kingaku2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_KoyouKbnCalender2(0)("KisanNissu")), 0))
                    shiharaiKisoSum2 = NullReplace.NInt(dr_KoyouKbnCalender2(0)("ShoteiRoudouNissu"))
                End If

                ' Absence adjustment for month two: the base is the '001' value, or
                ' ShoteiRoudouNissu when there is no '001' row, reduced by the '008' magnitude.
                If dr_Kekkin2.Length > 0 Then
                    If NullReplace.NInt(dr_Kekkin2(0)(10)) = 0 Then
                        ' 欠勤日数＝０の場合
                        drSaiyo.ShiharaiKisoNissu2 = kingaku2
                    Else
                        ' 欠勤日数＞０の場合
                        If NullReplace.NInt(dr_Kekkin2(0)(10)) > 0 Then
                            If dr_kyuyoMeisaiKintai2.Length > 0 Then
                                kisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_kyuyoMeisaiKintai2(0)(10)) - NullReplace.NDec(dr_Kekkin2(0)(10)), 0))
                            Else
                                kisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(shiharaiKisoSum2) - NullReplace.NDec(dr_Kekkin2(0)(10)), 0))
                            End If
                        ElseIf NullReplace.NInt(dr_Kekkin2(0)(10)) < 0 Then
                            If dr_kyuyoMeisaiKintai2.Length > 0 Then
                                kisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_kyuyoMeisaiKintai2(0)(10)) + NullReplace.NDec(dr_Kekkin2(0)(10)), 0))
                            Else
                                kisoNissu2 = NullReplace.NInt(RoundUp(NullReplace.NDec(shiharaiKisoSum2) + NullReplace.NDec(dr_Kekkin2(0)(10)), 0))
                            End If
                        End If

                        ' Month two's count is clamped at zero, as for month one.
                        If kisoNissu2 >= 0 Then
                            drSaiyo.ShiharaiKisoNissu2 = kisoNissu2
                        Else
                            drSaiyo.ShiharaiKisoNissu2 = 0
                        End If
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu2 = kingaku2
                End If
            Else
                drSaiyo.ShiharaiKisoNissu2 = 0
            End If
        End If

        ' 3月目　各月支払基礎日数
        kisoNissu3 = 0
        ' Month three repeats the same steps with ShiharaiKisoTsuki3 and kisoyear3. i_ShushaNissu
        ' may still hold a total set during month one or month two.
        If kisoyear3 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            dr_kyuyoMeisaiKintai3 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '001' AND KoumokuKbn = 1")
            dr_Percentage3 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '010' ")
            dr_Kekkin3 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '008' ")
            dr_Kintai003_3 = t_NkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '003' AND KoumokuKbn = 6")
            dr_shainTanka3 = m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuID = 1 AND Tanka > 0")
            dr_Calender3 = m_NkyCalender.M_NkyCalender.Select("Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)
            dr_kyuyoMeisai3 = t_NkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & kanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki3)
            dr_BasicInfo3 = m_NkyBasicInfo.M_NkyBasicInfo.Select()
            If dr_kyuyoMeisai3.Length > 0 Then dr_KoyouKbnCalender3 = m_NkyKoyouKbnCalender.M_NkyKoyouKbnCalender.Select(String.Format("KoyouKbnID = {0} AND Tsuki = {1}", NullReplace.NInt(dr_kyuyoMeisai3(0)("KoyouKbnID")), drSaiyo.ShiharaiKisoTsuki3))

            ' Unit-price rows for all three months are selected again from this month's data set,
            ' so the total reflects the table that month three reads.
            dr_ShainKyuyoTanka1 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
            dr_ShainKyuyoTanka2 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
            dr_ShainKyuyoTanka3 = Me.m_NkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & kanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)

            If dr_ShainKyuyoTanka1.Length > 0 And dr_ShainKyuyoTanka2.Length > 0 And dr_ShainKyuyoTanka3.Length > 0 Then
                i_ShushaNissu = FirstTwoTanka(dr_ShainKyuyoTanka1) + FirstTwoTanka(dr_ShainKyuyoTanka2) + FirstTwoTanka(dr_ShainKyuyoTanka3)
            End If

        Else   ' 年度範囲内に無い月の場合

            ' Prior-year selections for month three, made only when the employee has a prior-year
            ' ID.
            If zennenKanriID.Equals(String.Empty) = False Then

                dr_kyuyoMeisaiKintai3 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '001' AND KoumokuKbn = 1")
                dr_Percentage3 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '010' ")
                dr_Kekkin3 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '008' ")
                dr_Kintai003_3 = t_PrevNkyKyuyoMeisaiKintai.T_NkyKyuyoMeisaiKintai.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuZokuseiCode = '003' AND KoumokuKbn = 6")
                dr_shainTanka3 = m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3 & " AND KoumokuID = 1 AND Tanka > 0")
                dr_kyuyoMeisai3 = t_PrevNkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & zennenKanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki3)

                dr_ShainKyuyoTanka1 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki1)
                dr_ShainKyuyoTanka2 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki2)
                dr_ShainKyuyoTanka3 = Me.m_PrevNkyShainKyuyoTanka.M_NkyShainKyuyoTanka.Select("KanriID = " & zennenKanriID & " AND Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)

                If dr_ShainKyuyoTanka1.Length > 0 And dr_ShainKyuyoTanka2.Length > 0 And dr_ShainKyuyoTanka3.Length > 0 Then
                    i_ShushaNissu = FirstTwoTanka(dr_ShainKyuyoTanka1) + FirstTwoTanka(dr_ShainKyuyoTanka2) + FirstTwoTanka(dr_ShainKyuyoTanka3)
                End If
            End If
            ' Shared prior-year calendar and basic info for month three.
            dr_Calender3 = m_PrevNkyCalender.M_NkyCalender.Select("Tsuki = " & drSaiyo.ShiharaiKisoTsuki3)
            dr_BasicInfo3 = m_PrevNkyBasicInfo.M_NkyBasicInfo.Select()

            If dr_kyuyoMeisai3 IsNot Nothing AndAlso dr_kyuyoMeisai3.Length > 0 Then
                dr_KoyouKbnCalender3 = m_PrevNkyKoyouKbnCalender.M_NkyKoyouKbnCalender.Select(String.Format("KoyouKbnID = {0} AND Tsuki = {1}", NullReplace.NInt(dr_kyuyoMeisai3(0)("KoyouKbnID")), drSaiyo.ShiharaiKisoTsuki3))
            End If
        End If

        ' 三月目の 基礎日数の計算
        If i_ShushaNissu > 0 Then
            ' Unit-price branch for month three. The same '010' and '003' combinations are rounded
            ' with RoundUp at zero digits.
            If dr_Percentage3.Length > 0 Then
                If dr_shainTanka3.Length > 0 Then
                    If dr_Kintai003_3.Length > 0 Then
                        drSaiyo.ShiharaiKisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage3(0)(10)) + NullReplace.NDec(dr_Kintai003_3(0)(10)), 0))
                    Else
                        drSaiyo.ShiharaiKisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage3(0)(10)), 0))
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Percentage3(0)(10)), 0))
                End If
            Else
                If dr_shainTanka3.Length > 0 Then
                    If dr_Kintai003_3.Length > 0 Then
                        drSaiyo.ShiharaiKisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Kintai003_3(0)(10)), 0))
                    Else
                        drSaiyo.ShiharaiKisoNissu3 = 0
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu3 = 0
                End If
            End If

        ElseIf i_ShushaNissu = 0 Then
            ' Calendar branch for month three. With no salary data, or no detail row, the count is
            ' 0.
            If dr_kyuyoMeisai3 Is Nothing Then
                drSaiyo.ShiharaiKisoNissu3 = 0
            ElseIf dr_kyuyoMeisai3.Length > 0 Then
                ' カレンダー入力区分が標準月カレンダの場合
                If NullReplace.NStr(dr_BasicInfo3(0)("CalenderInputKbn")).Equals("0") OrElse dr_KoyouKbnCalender3.Length = 0 Then
                    ' The standard calendar is used unless CalenderInputKbn is "1" and an
                    ' employment-class calendar row exists.
                    kingaku3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_Calender3(0)("KisanNissu")), 0))
                    shiharaiKisoSum3 = NullReplace.NInt(dr_Calender3(0)("ShoteiRoudouNissu"))
                ElseIf NullReplace.NStr(dr_BasicInfo3(0)("CalenderInputKbn")).Equals("1") Then
                    kingaku3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_KoyouKbnCalender3(0)("KisanNissu")), 0))
                    shiharaiKisoSum3 = NullReplace.NInt(dr_KoyouKbnCalender3(0)("ShoteiRoudouNissu"))
                End If

                ' Absence adjustment for month three, with the result clamped at zero below.
                If dr_Kekkin3.Length > 0 Then
                    If NullReplace.NInt(dr_Kekkin3(0)(10)) = 0 Then
                        ' 欠勤日数＝０の場合
                        drSaiyo.ShiharaiKisoNissu3 = kingaku3
                    Else
                        ' 欠勤日数＞０の場合
                        If NullReplace.NInt(dr_Kekkin3(0)(10)) > 0 Then
                            If dr_kyuyoMeisaiKintai3.Length > 0 Then
                                kisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_kyuyoMeisaiKintai3(0)(10)) - NullReplace.NDec(dr_Kekkin3(0)(10)), 0))
                            Else
                                kisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(shiharaiKisoSum3) - NullReplace.NDec(dr_Kekkin3(0)(10)), 0))
                            End If
                        ElseIf NullReplace.NInt(dr_Kekkin3(0)(10)) < 0 Then
                            If dr_kyuyoMeisaiKintai3.Length > 0 Then
                                kisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(dr_kyuyoMeisaiKintai3(0)(10)) + NullReplace.NDec(dr_Kekkin3(0)(10)), 0))
                            Else
                                kisoNissu3 = NullReplace.NInt(RoundUp(NullReplace.NDec(shiharaiKisoSum3) + NullReplace.NDec(dr_Kekkin3(0)(10)), 0))
                            End If
                        End If

                        ' A negative adjusted count is stored as 0.
                        If kisoNissu3 >= 0 Then
                            drSaiyo.ShiharaiKisoNissu3 = kisoNissu3
                        Else
                            drSaiyo.ShiharaiKisoNissu3 = 0
                        End If
                    End If
                Else
                    drSaiyo.ShiharaiKisoNissu3 = kingaku3
                End If
            Else
                drSaiyo.ShiharaiKisoNissu3 = 0
            End If
        End If

        '■基礎額
        If kisoYear1 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            ' Payment amounts are re-selected per month from the same salary detail table chosen
            ' by that month's year. Prior-year amounts need a prior-year ID; otherwise
            ' dr_KinsenMeisai1 stays Nothing.
            dr_KinsenMeisai1 = t_NkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & kanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki1)
        Else
            If Not zennenKanriID.Equals(String.Empty) Then
                dr_KinsenMeisai1 = t_PrevNkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & zennenKanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki1)
            End If
        End If

        ' Without a detail row, the month's KinsenShiharai and GenbutsuShiharai are left unset.
        If dr_KinsenMeisai1 IsNot Nothing AndAlso dr_KinsenMeisai1.Length > 0 Then

            ' Convert.ToDecimal raises on DBNull, so both payment columns must be populated on any
            ' selected detail row.
            drSaiyo.KinsenShiharai1 = Convert.ToDecimal(dr_KinsenMeisai1(0)("KinsenShiharai"))
            drSaiyo.GenbutsuShiharai1 = Convert.ToDecimal(dr_KinsenMeisai1(0)("GenbutsuShiharai"))

            '■N項目の計算
            If Not Me.m_NkyKyuyoCalc Is Nothing AndAlso Me.m_NkyKyuyoCalc.Tables("T_NkyKyuyoMeisai").Rows.Count > 0 Then
                Dim nkydr() As DataRow

                ' The lookup uses the KanriID of the month-one detail row, which is zennenKanriID
                ' when month one comes from the prior year. It runs only when m_NkyKyuyoCalc
                ' exists and its T_NkyKyuyoMeisai table has rows.
                nkydr = Me.m_NkyKyuyoCalc.Tables("T_NkyKyuyoMeisai").Select(String.Format("KanriID = {0}", dr_KinsenMeisai1(0)("KanriID")))
                If nkydr.Length > 0 Then
                    ' Only month one supplies NKoteikyuHendouKbn; months two and three copy
                    ' payment amounts only.
                    drSaiyo.NKoteikyuHendouKbn = nkydr(0)("KoteikyuHendouKbn")
                End If

            End If

        End If

        ' Month two's payment amounts are taken from the table chosen by kisoYear2.
        If kisoYear2 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            dr_KinsenMeisai2 = t_NkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & kanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki2)
        Else
            If Not zennenKanriID.Equals(String.Empty) Then
                dr_KinsenMeisai2 = t_PrevNkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & zennenKanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki2)
            End If
        End If
        ' No detail row for month two leaves its amounts unset.
        If dr_KinsenMeisai2 IsNot Nothing AndAlso dr_KinsenMeisai2.Length > 0 Then
            drSaiyo.KinsenShiharai2 = Convert.ToDecimal(dr_KinsenMeisai2(0)("KinsenShiharai"))
            drSaiyo.GenbutsuShiharai2 = Convert.ToDecimal(dr_KinsenMeisai2(0)("GenbutsuShiharai"))
        End If

        ' Month three's payment amounts are taken from the table chosen by kisoyear3.
        If kisoyear3 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            dr_KinsenMeisai3 = t_NkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & kanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki3)
        Else
            If Not zennenKanriID.Equals(String.Empty) Then
                dr_KinsenMeisai3 = t_PrevNkyKyuyoMeisai.T_NkyKyuyoMeisai.Select("KanriID = " & zennenKanriID & " AND Tsuki =" & drSaiyo.ShiharaiKisoTsuki3)
            End If
        End If

        ' Month three's amounts are copied only when its detail selection returned a row.
        If Not dr_KinsenMeisai3 Is Nothing AndAlso dr_KinsenMeisai3.Length > 0 Then
            drSaiyo.KinsenShiharai3 = Convert.ToDecimal(dr_KinsenMeisai3(0)("KinsenShiharai"))
            drSaiyo.GenbutsuShiharai3 = Convert.ToDecimal(dr_KinsenMeisai3(0)("GenbutsuShiharai"))
        End If


        ' These history lookups always use the current-year kanriID, whatever year the three
        ' months fell in.
        shainToukyu = m_NkyShainToukyu.M_NkyShainToukyuRireki.Select("KanriID = " & kanriID)
        ' HokenShubetsu 1 enrolment with ShikakuShutokuKbn 1. Together with the date check in
        ' dr_KenpoShikaku, it decides whether the previous Kenpo values are kept.
        shainHoken = m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & kanriID & " AND HokenShubetsu = 1 AND HihokenshaKbn = true AND ShikakuShutokuKbn =1")
        ' HokenShubetsu 3 enrolment with ShikakuShutokuKbn 1, which plays the same role for the
        ' Kounen values.
        dr_ShainToukyuHoren = m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & kanriID & " AND HokenShubetsu = 3 AND HihokenshaKbn = true AND ShikakuShutokuKbn =1")


        ' tmpGyomuDate1 and tmpGyomuDate2 must be "yyyyMMdd" strings. They are turned into
        ' "yyyy/MM/dd" so they can be used as #date# literals in the DataTable filters below.
        shahoKaishiYmd = Me.tmpGyomuDate1.Substring(0, 4) & "/" & Me.tmpGyomuDate1.Substring(4, 2) & "/" & Me.tmpGyomuDate1.Substring(6, 2)
        shahoSoshitsuYmd = Me.tmpGyomuDate2.Substring(0, 4) & "/" & Me.tmpGyomuDate2.Substring(4, 2) & "/" & Me.tmpGyomuDate2.Substring(6, 2)

        ' The row qualifies when the Kenpo acquisition date is on or before the start date and the
        ' loss date is after the loss-check date. ISNULL turns a missing acquisition date into an
        ' early date and a missing loss date into a late one, so open-ended enrolment passes.
        dr_KenpoShikaku = t_NkyRevision.Tables(0).Select("shain_KanriID = " & kanriID & " AND  ISNULL(shainHoken_KenpoShutokuYmd, '1800/01/01') <= #" & shahoKaishiYmd & "# AND ISNULL(shainHoken_KenpoSoshitsuYmd, '9999/12/31') > #" & shahoSoshitsuYmd & "#")
        ' For Kounen, either age-70 flag stored as the text 'True' qualifies the row by itself.
        ' Otherwise the same acquisition and loss date window as Kenpo applies.
        dr_KounenShikaku = t_NkyRevision.Tables(0).Select("shain_KanriID = " & kanriID & " AND ((SanteiAge70 = 'True' OR GeppenAge70 = 'True') OR (ISNULL(shainHoken_KounenShutokuYmd, '1800/01/01') <= #" & shahoKaishiYmd & "# AND ISNULL(shainHoken_KounenSoshitsuYmd, '9999/12/31') > #" & shahoSoshitsuYmd & "#))")

        ' Enrolment rows with ShikakuShutokuKbn 2 for each insurance type. When present, they take
        ' priority over the date-qualified check.
        goetsuKbn1 = m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & kanriID & " AND HokenShubetsu = 1 AND HihokenshaKbn = true AND ShikakuShutokuKbn =2")
        goetsuKbn2 = m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select("KanriID = " & kanriID & " AND HokenShubetsu = 3 AND HihokenshaKbn = true AND ShikakuShutokuKbn =2")
        ' All Jyuzen values, and JyuzenKaiteiTsuki, are set only when the employee has grade
        ' history. With none, those fields stay unset.
        If shainToukyu.Length > 0 Then
            ' The first history row returned by Select supplies the N-prefixed remuneration and
            ' grade values for both insurance types.
            Dim rirekiRow As Nky.Data.NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow = CType(shainToukyu(0), Nky.Data.NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow)
            ' Kenpo precedence: ShikakuShutokuKbn 2 enrolment copies the values; otherwise a
            ' ShikakuShutokuKbn 1 enrolment copies them only if dr_KenpoShikaku qualifies;
            ' everything else stores 0.
            If goetsuKbn1.Length > 0 Then
                drSaiyo.JyuzenKenpoHoushu = NullReplace.NDec(rirekiRow.NKenpoHoushu)
                drSaiyo.JyuzenKenpoToukyu = NullReplace.NInt(rirekiRow.NKenpoToukyu)
            ElseIf shainHoken.Length > 0 Then

                If dr_KenpoShikaku.Length > 0 Then
                    drSaiyo.JyuzenKenpoHoushu = NullReplace.NDec(rirekiRow.NKenpoHoushu)
                    drSaiyo.JyuzenKenpoToukyu = NullReplace.NInt(rirekiRow.NKenpoToukyu)
                Else
                    drSaiyo.JyuzenKenpoHoushu = 0
                    drSaiyo.JyuzenKenpoToukyu = 0
                End If
            Else
                drSaiyo.JyuzenKenpoHoushu = 0
                drSaiyo.JyuzenKenpoToukyu = 0
            End If

            ' Kounen follows the same precedence, using HokenShubetsu 3 enrolment and the
            ' dr_KounenShikaku check.
            If goetsuKbn2.Length > 0 Then
                drSaiyo.JyuzenKounenHoushu = NullReplace.NDec(rirekiRow.NKounenHoushu)
                drSaiyo.JyuzenKounenToukyu = NullReplace.NInt(rirekiRow.NKounenToukyu)

            ElseIf dr_ShainToukyuHoren.Length > 0 Then

                If dr_KounenShikaku.Length > 0 Then

                    drSaiyo.JyuzenKounenHoushu = NullReplace.NDec(rirekiRow.NKounenHoushu)
                    drSaiyo.JyuzenKounenToukyu = NullReplace.NInt(rirekiRow.NKounenToukyu)
                Else
                    drSaiyo.JyuzenKounenHoushu = 0
                    drSaiyo.JyuzenKounenToukyu = 0
                End If
            Else
                drSaiyo.JyuzenKounenHoushu = 0
                drSaiyo.JyuzenKounenToukyu = 0
            End If

            ' **** 前回改定月
            Dim kaisikhatue As String

            ' The reference date is the first day of the start month + 2. For example, "202304"
            ' gives "20230601", and "202312" gives month 14, which wraps to "20240201".
            Dim kaisiNum As Integer = NullReplace.NInt(m_SanteiKaishiYm.Substring(0, 4))
            Dim kaisiNum2 As Integer = NullReplace.NInt(m_SanteiKaishiYm.Substring(4)) + 2
            If kaisiNum2 > 12 Then
                kaisiNum2 = kaisiNum2 - 12
                kaisiNum = kaisiNum + 1
            End If
            ' kaisikhatue is concatenated unquoted, so StartYmd and EndYmd are compared as numbers
            ' in yyyyMMdd form.
            kaisikhatue = kaisiNum.ToString & kaisiNum2.ToString("00") & "01"

            ' Only grade revision rows whose StartYmd to EndYmd span contains the reference date
            ' are considered. Without one, JyuzenKaiteiTsuki is left unset.
            Dim dr() As DataRow = m_NkyShainToukyuKaitei.M_NkyShainToukyuRireki.Select("KanriID = " & kanriID & " And StartYmd <= " & kaisikhatue & " And EndYmd >= " & kaisikhatue)
            If 0 < dr.Length Then
                Dim jyuzenKaiteiTsuki As String = String.Empty
                ' A start before July of the fiscal year's year compares against the previous
                ' year's July. For example, with year 2023 and "202304", a StartYmd before
                ' 20220701 gives "202209", and a later one gives its own yyyyMM.
                If NullReplace.NInt(m_SanteiKaishiYm) < NullReplace.NInt(UserContext.Komonsaki.FromJigyoNendo.Year.ToString & "07") Then

                    If NullReplace.NInt(dr(0)("StartYmd")) < NullReplace.NInt((UserContext.Komonsaki.FromJigyoNendo.Year - 1).ToString & "0701") Then
                        jyuzenKaiteiTsuki = (UserContext.Komonsaki.FromJigyoNendo.Year - 1).ToString & "09"
                    Else
                        jyuzenKaiteiTsuki = NullReplace.NStr(dr(0)("StartYmd")).Substring(0, 6)
                    End If
                Else
                    ' From July on, the same rule uses the current year. For example, year 2023
                    ' with StartYmd 20230315 gives "202309".
                    If NullReplace.NInt(dr(0)("StartYmd")) < NullReplace.NInt(UserContext.Komonsaki.FromJigyoNendo.Year.ToString & "0701") Then
                        jyuzenKaiteiTsuki = UserContext.Komonsaki.FromJigyoNendo.Year.ToString & "09"
                    Else
                        jyuzenKaiteiTsuki = NullReplace.NStr(dr(0)("StartYmd")).Substring(0, 6)
                    End If

                End If

                ' Entry-date overrides below may replace the month with "000000". A missing
                ' shain_NyushaYmd leaves the computed month in place.
                With t_NkyRevision.Tables(0).Rows(i)
                    If Not IsDBNull(.Item("shain_NyushaYmd")) Then
                        ' An employee who joined in the fiscal year's year, with a start month
                        ' before July, always gets "000000". The GoTo skips the remaining
                        ' entry-date checks.
                        If UserContext.Komonsaki.FromJigyoNendo.Year = CDate(.Item("shain_NyushaYmd")).Year Then
                            If NullReplace.NInt(m_SanteiKaishiYm) < NullReplace.NInt(UserContext.Komonsaki.FromJigyoNendo.Year.ToString & "07") Then
                                jyuzenKaiteiTsuki = "000000"
                                GoTo NyushaHanteiEnd

                            End If
                        End If
                        ' Joining on or after 1 June of the fiscal year's year clears any month
                        ' before October of that year. For example, year 2023 with month "202309"
                        ' gives "000000", while "202310" is kept.
                        If NullReplace.NInt(UserContext.Komonsaki.FromJigyoNendo.Year.ToString & "0601") <= NullReplace.NInt(DirectCast(.Item("shain_NyushaYmd"), Date).ToString("yyyyMMdd")) Then
                            If NullReplace.NInt(jyuzenKaiteiTsuki) < NullReplace.NInt(UserContext.Komonsaki.FromJigyoNendo.Year.ToString & "10") Then
                                jyuzenKaiteiTsuki = "000000"
                            End If
                        ElseIf NullReplace.NInt((UserContext.Komonsaki.FromJigyoNendo.Year - 1).ToString & "0601") <= NullReplace.NInt(DirectCast(.Item("shain_NyushaYmd"), Date).ToString("yyyyMMdd")) Then
                            ' Joining from 1 June of the previous year clears a month before
                            ' October of that previous year.
                            If NullReplace.NInt(jyuzenKaiteiTsuki) < NullReplace.NInt((UserContext.Komonsaki.FromJigyoNendo.Year - 1).ToString & "10") Then
                                jyuzenKaiteiTsuki = "000000"
                            End If
                        End If
                    End If
' The jump target for the early "000000" case, placed inside the With block so the assignment
' below still runs.
NyushaHanteiEnd:
                End With

                ' Whatever month survives the entry-date checks is stored.
                drSaiyo.JyuzenKaiteiTsuki = jyuzenKaiteiTsuki

            End If
        End If

        ' The application month is derived from the start month.
        Dim tekiyoMonth As Integer
        Dim tekiyoYear As Integer
        ' When santeiKbn is 1 it is start + 5, otherwise start + 3, plus one more when
        ' isTokureiYokugetsu is True. For example, "202304" with santeiKbn 1 gives 9, or 10 with
        ' the flag.
        tekiyoYear = Integer.Parse(Me.m_SanteiKaishiYm.Substring(0, 4))
        If santeiKbn = 1 Then
            tekiyoMonth = Integer.Parse(Me.m_SanteiKaishiYm.Substring(4)) + 5
        Else
            tekiyoMonth = Integer.Parse(Me.m_SanteiKaishiYm.Substring(4)) + 3
        End If
        If isTokureiYokugetsu = True Then
            tekiyoMonth = tekiyoMonth + 1
        End If
        ' A single wrap is enough, since the offset is at most 6. For example, "202311" with +3
        ' gives 14, which becomes month 2 of 2024.
        If tekiyoMonth > 12 Then
            tekiyoMonth = tekiyoMonth - 12
            tekiyoYear = tekiyoYear + 1
        End If
        ' The month is zero-padded to keep "yyyyMM" form, for example "202402".
        drSaiyo.TekiyoKaishiYm = tekiyoYear.ToString & tekiyoMonth.ToString.PadLeft(2, "0"c)
        ' Fixed initial values for every new row.
        drSaiyo.ShokoukyuKbn = "0"
        drSaiyo.KoteikyuHendouKbnChangeKbn = False

        ' ワークテーブルへ行データをコピー
        t_NkyShahoSantei.T_NkyShahoSantei.Rows.Add(drSaiyo)

    End Sub

    ''' <summary>Column 9 (Tanka) of a month's first row plus that of its second row, if it has one.</summary>
    Private Shared Function FirstTwoTanka(ByVal rows As DataRow()) As Integer
        ' rows(0) is read unconditionally, so callers must pass a non-empty array. Every call site
        ' checks Length > 0 first. Null cells count as 0 through NInt.
        Return NullReplace.NInt(rows(0)(9)) + If(rows.Length > 1, NullReplace.NInt(rows(1)(9)), 0)
    End Function

End Class
