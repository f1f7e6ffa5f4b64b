' Calculates and edits the payroll calendar page. One part computes, per pay month, the day count
' between closing days, working days, hours and monthly averages, and payment dates clamped to
' month end. The other part switches the page between company-wide data and
' per-employment-category tabs. Each switch or tab change first runs PageCheck; if it fails, the
' selection is reverted, and m_PageErrorResult swallows the event raised by that revert.
' SetZenshaData and SetKoyouKbnData fill the text boxes and the calendar sheet (four item rows by
' month columns) from in-memory data sets, then call CalcCalender. Sheet updates sit between
' SheetEditStrat and SheetEditEnd.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyBasicCalendarInfo
    Inherits frmNkyTreePageBase

#Region "計算式"
    ''' <summary>
    ''' 基準年間出勤日数の計算を行います
    ''' </summary>
    ''' <param name="jigyoNendo">事業年度</param>
    ''' <param name="kyuyoShimebi">給与締切日</param>
    ''' <param name="kyuyoShiharaiKbn">給与支払区分</param>
    ''' <param name="shikyuTsuki">支給月リスト</param>
    ''' <returns>計算済みのリスト</returns>
    Public Function KisanNishuKeisanLogic(jigyoNendo As Integer, kyuyoShimebi As Integer, kyuyoShiharaiKbn As String, _
                            shikyuTsuki As Integer()) As Integer()
        ' Because 31 is clamped to each month's length below, a zero closing day works as month
        ' end in every month, including February.
        If kyuyoShimebi = 0 Then kyuyoShimebi = 31 '給与締日が設定されていない場合、月末を締日とする
        ' In VB, comparing a String with = Nothing is also true for an empty string, so "" for the
        ' payment category returns Nothing too.
        If jigyoNendo = 0 OrElse kyuyoShimebi = 0 OrElse kyuyoShiharaiKbn = Nothing OrElse shikyuTsuki Is Nothing Then Return Nothing

        ' One count per paid month at the same index; an empty month list gives an empty array.
        Dim shikyuNissu(shikyuTsuki.Length - 1) As Integer
        Dim shikyuTsukiEndDay As Integer '支給終了月変数
        Dim shikyuTsukiStartDay As Integer '支給開始月変数
        Dim shikyuTsukiEndNen As Integer '支給終了月変数
        Dim shikyuTsukiStartNen As Integer '支給開始月変数
        Dim shikyuTsukiEnd As Integer '支給終了月変数
        Dim shikyuTsukiStart As Integer '支給開始月変数
        Dim shikyuTsukiEndDate As Date '支給終了月の締日
        Dim shikyuTsukiStartDate As Date '支給開始月の締日

        Try
            For i As Integer = 0 To shikyuTsuki.Length - 1
                ' Picks the month whose closing day ends the period. Category "0" uses the paid
                ' month itself. Otherwise the month before is used, so paid month 1 rolls back to
                ' December of the previous year.
                If "0".Equals(kyuyoShiharaiKbn) Then
                    '当年現金払の場合
                    shikyuTsukiEndNen = jigyoNendo
                    shikyuTsukiEnd = shikyuTsuki(i)
                ElseIf 1 = shikyuTsuki(i) Then
                    '翌年翌月払の場合
                    shikyuTsukiEndNen = jigyoNendo - 1
                    shikyuTsukiEnd = 12
                Else
                    '翌年払の場合
                    shikyuTsukiEndNen = jigyoNendo
                    shikyuTsukiEnd = shikyuTsuki(i) - 1
                End If

                '締日を補正する
                If Date.DaysInMonth(shikyuTsukiEndNen, shikyuTsukiEnd) < kyuyoShimebi Then
                    shikyuTsukiEndDay = Date.DaysInMonth(shikyuTsukiEndNen, shikyuTsukiEnd)
                Else
                    shikyuTsukiEndDay = kyuyoShimebi
                End If

                '始月設定
                If shikyuTsukiEnd = 1 Then
                    shikyuTsukiStartNen = shikyuTsukiEndNen - 1
                    shikyuTsukiStart = 12
                Else
                    shikyuTsukiStartNen = shikyuTsukiEndNen
                    shikyuTsukiStart = shikyuTsukiEnd - 1
                End If

                '始月の締日を補正する
                If Date.DaysInMonth(shikyuTsukiStartNen, shikyuTsukiStart) < kyuyoShimebi Then
                    shikyuTsukiStartDay = Date.DaysInMonth(shikyuTsukiStartNen, shikyuTsukiStart)
                Else
                    shikyuTsukiStartDay = kyuyoShimebi
                End If

                shikyuTsukiEndDate = New Date(shikyuTsukiEndNen, shikyuTsukiEnd, shikyuTsukiEndDay)
                shikyuTsukiStartDate = New Date(shikyuTsukiStartNen, shikyuTsukiStart, shikyuTsukiStartDay)

                ' Counts days between the two closing days. Example: category "0", paid month 3,
                ' closing day 25 gives Feb 25 to Mar 25 = 28 days (29 in a leap year). Another:
                ' category "1", paid month 1, closing day 20 gives Nov 20 to Dec 20 of the
                ' previous year = 30 days.
                shikyuNissu(i) = shikyuTsukiEndDate.Subtract(shikyuTsukiStartDate).Days
            Next

            Return shikyuNissu
        Catch ex As Exception
            ' A month outside 1–12 makes DaysInMonth throw, so the caller gets Nothing instead of
            ' a partly filled array.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' 所定労働時間の計算を行います
    ''' </summary>
    ''' <param name="jigyoNendo">事業年度</param>
    ''' <param name="jikanKbn">時間区分</param>
    ''' <param name="shoteiRoudouInputKbn">所定労働入力区分</param>
    ''' <param name="nichiShoteiRoudouJikan">日所定労働時間</param>
    ''' <param name="shikyuTsuki">支給月リスト</param>
    ''' <param name="kisanNissu">基準日数リスト</param>
    ''' <param name="shoteiRoudouNissu">所定労働日数リスト</param>
    ''' <param name="shoteiRoudouTime">所定労働時間リスト</param>
    ''' <param name="shoteikyuuzitusu">所定休出数(所定休日数)リスト</param>
    ''' <returns>計算済みのリスト</returns>
    Public Function ShoteiRoudouJikanKeisanLogic(jigyoNendo As Integer, jikanKbn As String, shoteiRoudouInputKbn As String, _
                                                 nichiShoteiRoudouJikan As Decimal, shikyuTsuki As Integer(), _
                                                 kisanNissu As Integer(), shoteiRoudouNissu As Integer(), shoteiRoudouTime As Integer(), shoteikyuuzitusu As Integer()) _
                                                As ShoteiRoudouKeisanKeka
        ' Blank time or input categories ("" counts as Nothing for strings) stop the calculation.
        If jigyoNendo = 0 OrElse jikanKbn = Nothing OrElse shoteiRoudouInputKbn = Nothing Then Return Nothing
        ' All five per-month arrays must match the paid-month count; a mismatch returns Nothing.
        If shikyuTsuki.Length <> kisanNissu.Length OrElse shikyuTsuki.Length <> kisanNissu.Length OrElse _
            shikyuTsuki.Length <> shoteiRoudouNissu.Length OrElse shikyuTsuki.Length <> shoteiRoudouTime.Length OrElse _
            shikyuTsuki.Length <> shoteikyuuzitusu.Length Then Return Nothing

        Dim shoteiRoudouKeisanKeka As New ShoteiRoudouKeisanKeka
        ' Yearly totals accumulate over every month and are averaged after the loop.
        Dim yearShoteiRoudouNissu As Decimal = NullReplace.NDec("0.00")
        Dim yearShoteiRoudouTime As Decimal = NullReplace.NDec("0.00")

        Try
            For i As Integer = 0 To shikyuTsuki.Length - 1
                Dim monthShoteiRoudouTime As Decimal = NullReplace.NDec("0.00")
                ' The entered figure is clamped to the base day count, and the other figure is
                ' derived from it. Arrays are reference types, so the clamped value is also
                ' written back into the caller's array.
                If "1".Equals(shoteiRoudouInputKbn) Then
                    ' 所定休日数入力の場合
                    If kisanNissu(i) < shoteikyuuzitusu(i) Then
                        shoteikyuuzitusu(i) = kisanNissu(i)
                    End If
                    ' Example: 30 base days and 9 holidays give 21 working days; 35 holidays would
                    ' be clamped to 30, leaving 0 working days.
                    shoteiRoudouKeisanKeka.ShoteiRoudouNissu(i) = kisanNissu(i) - shoteikyuuzitusu(i)
                    shoteiRoudouKeisanKeka.Shoteikyuuzitusu(i) = shoteikyuuzitusu(i)
                Else
                    ' 所定労働日数入力の場合
                    If kisanNissu(i) < shoteiRoudouNissu(i) Then
                        shoteiRoudouNissu(i) = kisanNissu(i)
                    End If
                    shoteiRoudouKeisanKeka.ShoteiRoudouNissu(i) = shoteiRoudouNissu(i)
                    shoteiRoudouKeisanKeka.Shoteikyuuzitusu(i) = kisanNissu(i) - shoteiRoudouNissu(i)
                End If
                '時間入力区分により、計算式を決定します。
                If "0".Equals(jikanKbn) Then
                    ' 時間区分が0の場合、計算を行います。
                    monthShoteiRoudouTime = nichiShoteiRoudouJikan * shoteiRoudouKeisanKeka.ShoteiRoudouNissu(i)
                    ' 所定労働時間リストに設定します
                    shoteiRoudouKeisanKeka.ShoteiRoudouJikan(i) = monthShoteiRoudouTime
                Else
                    ' In time category "1" the daily figure is hours.minutes, so it is converted
                    ' to minutes first: 7.45 becomes 7×60 + 45 = 465 minutes.
                    monthShoteiRoudouTime = Int(nichiShoteiRoudouJikan) * 60 + (nichiShoteiRoudouJikan - Int(nichiShoteiRoudouJikan)) * 100
                    monthShoteiRoudouTime *= shoteiRoudouKeisanKeka.ShoteiRoudouNissu(i)
                    ' Converts the monthly minutes back to hours.minutes: 465 × 21 days = 9765
                    ' minutes, which gives 162 + 45/100 = 162.45.
                    shoteiRoudouKeisanKeka.ShoteiRoudouJikan(i) = Int(monthShoteiRoudouTime / 60) + (monthShoteiRoudouTime Mod 60) / 100
                End If
                ' 年間所定労働日数と所定労働時間の計算を行います。
                yearShoteiRoudouNissu += shoteiRoudouKeisanKeka.ShoteiRoudouNissu(i)
                ' The yearly total is in minutes for time category "1" and in decimal hours for
                ' "0". Both totals are later divided by 12 whatever the array length, and floored
                ' to two decimals (245 days gives 20.41).
                yearShoteiRoudouTime += monthShoteiRoudouTime
            Next
            ' 平均月間所定労働日数を求め、小数点第2位で切り捨てを行います。
            shoteiRoudouKeisanKeka.TsukiShoteiRoudouNissu = NullReplace.NDec(Math.Floor(yearShoteiRoudouNissu / 12 * 100) / 100)
            ' 平均月間所定労働時間時間を求めます。
            shoteiRoudouKeisanKeka.TsukiShoteiRoudouJikan = NullReplace.NDec(Math.Floor(yearShoteiRoudouTime / 12 * 100) / 100)
            ' 時間区分が時間の場合、時間を表す形式に変換します。
            If "1".Equals(jikanKbn) Then
                ' The floored minute average is turned into hours.minutes. Example: 100000 minutes
                ' / 12 = 8333.33, which gives 138 hours and floor(53.33) = 53 minutes, so 138.53.
                shoteiRoudouKeisanKeka.TsukiShoteiRoudouJikan = NullReplace.NDec(Int(shoteiRoudouKeisanKeka.TsukiShoteiRoudouJikan / 60) + Math.Floor(shoteiRoudouKeisanKeka.TsukiShoteiRoudouJikan Mod 60) / 100)
            End If
            '計算結果を返却します。
            Return shoteiRoudouKeisanKeka
        Catch ex As Exception
            ' Any failure during the loop or averaging discards the result.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' 給与支給日の計算を行います
    ''' </summary>
    ''' <param name="jigyoNendo">事業年度</param>
    ''' <param name="shikyuTsuki">支給月リスト</param>
    ''' <param name="shikyubi">支給日</param>
    ''' <returns>計算済みのリスト</returns>
    Public Shared Function KyuyoShikyubiKeisanLogic(jigyoNendo As Integer, shikyuTsuki As Integer(), _
                                                    shikyubi As Integer) As String()
        ' A zero year or zero pay day returns Nothing, as does a missing month list.
        If jigyoNendo = 0 OrElse shikyuTsuki Is Nothing OrElse shikyubi = 0 Then Return Nothing

        Dim shikyuDate(shikyuTsuki.Length - 1) As String
        Try
            For i As Integer = 0 To shikyuTsuki.Length - 1
                ' Clamps the pay day to the month's length and formats it as zero-padded
                ' year/month/day. Pay day 31 in month 4 gives "04/30" after the four-digit year.
                If Date.DaysInMonth(jigyoNendo, shikyuTsuki(i)) < shikyubi Then
                    shikyuDate(i) = NullReplace.NStr(String.Format("{0:D4}/{1:D2}/{2:D2}", jigyoNendo, shikyuTsuki(i), Date.DaysInMonth(jigyoNendo, shikyuTsuki(i))))
                Else
                    shikyuDate(i) = NullReplace.NStr(String.Format("{0:D4}/{1:D2}/{2:D2}", jigyoNendo, shikyuTsuki(i), shikyubi))
                End If
            Next
            Return shikyuDate
        Catch ex As Exception
            ' An invalid month makes DaysInMonth throw, so the whole array is dropped.
            Return Nothing
        End Try
    End Function
#End Region

    '******************************************************************************
    ' イベント
    ' ------------------------------------------------------------------------------
    '******************************************************************************
    Private Sub btnCalendar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        btnCalendar1.Click, btnCalendar2.Click, _
        btnCalendar3.Click, btnCalendar4.Click, btnCalendar5.Click, btnCalendar6.Click, _
        btnCalendar7.Click, btnCalendar8.Click, btnCalendar9.Click, btnCalendar10.Click, _
        btnCalendar11.Click, btnCalendar12.Click, btnCalendar13.Click, btnCalendar14.Click, _
        btnCalendar15.Click, btnCalendar16.Click, btnCalendar17.Click
        Try
            Dim idx As Integer

            ' Indexes 0–11 of m_btnCalendar feed the twelve salary payment fields. Indexes 12–16
            ' feed the five bonus payment fields at idx − 12.
            For idx = 0 To 16
                If sender Is m_btnCalendar(idx) Then
                    If idx < 12 Then
                        ' The controls are cast to GrapeCity date inputs; only month and day are
                        ' copied, and the year is dropped.
                        m_txtKyuyoShikyubiMonth(idx).DBValue = DirectCast(m_btnCalendar(idx), GrapeCity.Win.Input.Date).Value.Month
                        m_txtKyuyoShikyubiDay(idx).DBValue = DirectCast(m_btnCalendar(idx), GrapeCity.Win.Input.Date).Value.Day
                    Else
                        m_txtShoyoShikyubiMonth(idx - 12).DBValue = DirectCast(m_btnCalendar(idx), GrapeCity.Win.Input.Date).Value.Month
                        m_txtShoyoShikyubiDay(idx - 12).DBValue = DirectCast(m_btnCalendar(idx), GrapeCity.Win.Input.Date).Value.Day
                    End If

                    ' The payment-day check runs after the matching control's values are stored.
                    CheckCurrentInputShikyubi()
                End If
            Next idx
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '******************************************************************************
    ' イベント
    ' ------------------------------------------------------------------------------
    '******************************************************************************
    Private Sub txtShoteiRoudouTime_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShoteiRoudouTime.Validated

        Dim entryForm As frmNkyBasicInfoEntry
        ' The cast throws unless the page is hosted in frmNkyBasicInfoEntry, and the basic-info
        ' table must hold a row.
        entryForm = DirectCast(ParentForm, frmNkyBasicInfoEntry)

        Dim infoData As NkyBasicInfoData
        infoData = entryForm.NkyBasicInfoResultData.NkyBasicInfoData

        Dim nkyBasicInfo As Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow
        nkyBasicInfo = DirectCast(infoData.M_NkyBasicInfo.Rows(0), Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow)

        ' 時間区分:時間の場合
        If "1".Equals(nkyBasicInfo.JikanKbn) Then
            ' 所定労働時間の分＞59の場合、整数部分を設定します。
            If NullReplace.NInt((NullReplace.NDec(txtShoteiRoudouTime.DBValue) * 100) Mod 100) > 59 Then
                ' For hours.minutes entry, a minute part above 59 is dropped: 7.75 becomes 7.
                txtShoteiRoudouTime.DBValue = NullReplace.NStr(Fix(txtShoteiRoudouTime.DBValue))
            End If
        End If
    End Sub

    '******************************************************************************
    ' イベント
    ' ------------------------------------------------------------------------------
    '******************************************************************************
    Private Sub optInputKbn_CheckedChanged(sender As Object, e As EventArgs) Handles optZensha.CheckedChanged, optKoyouKbn.CheckedChanged
        Try
            Dim selectButton As JalnorexRadioButton = DirectCast(sender, JalnorexRadioButton)

            ' Events raised while the page is still being initialised are ignored.
            If Not m_hasInited Then
                Exit Sub
            End If

            'ページの初期セット中ならば処理を終了してもとに戻す
            If Not selectButton.Checked Then
                ' A switch raises CheckedChanged for both radio buttons; only the newly checked
                ' one continues.
                Exit Sub
            End If

            ' This is the second event raised by reverting a rejected switch. Clearing the flag
            ' here keeps that revert from being handled as a fresh switch.
            If m_PageErrorResult Then
                '暦入力エラーチェックが発生した際は、画面遷移処理を無視する
                m_PageErrorResult = False
                Exit Sub
            End If

            ' PageCheck returning True means the page has errors, so the switch is undone.
            If (PageCheck()) Then
                'エラーが発生した場合

                'チェックOKとなるまでtablockをkeepする
                m_PageErrorResult = True

                '画面入力処理を中断し、最後の操作を取り消した上で以前の画面にもどす
                If (selectButton Is optZensha) Then
                    ' Reverting raises CheckedChanged again. The unchecking event exits at the
                    ' Checked test, and the checking event hits the flag branch above.
                    optZensha.Checked = False
                    optKoyouKbn.Checked = True
                Else
                    optZensha.Checked = True
                    optKoyouKbn.Checked = False
                End If

                ' Focus moves back to the restored button only when focus is already on one of the
                ' two radios.
                If (Me.ActiveControl Is optKoyouKbn OrElse _
                    Me.ActiveControl Is optZensha) Then
                    If selectButton Is optZensha Then
                        optKoyouKbn.Focus()
                    Else
                        optZensha.Focus()
                    End If
                End If

            Else
                'エラーが発生しない場合

                NkyCommon.SheetEditStrat(Nothing, shtCalender)

                ' Each branch calls the Get method before the Set method, so the page's current
                ' values are taken before the controls are overwritten.
                If (optZensha.Checked) Then
                    '全社を選択したとき
                    mstKoyouKbn.Visible = False
                    ' The copy button only makes sense while category tabs are shown, so it hides
                    ' with them.
                    btnDateTimeCopy.Visible = False
                    '今までセットされていた雇用区分情報を取得
                    GetKoyouKbnData()
                    '全社をセット
                    SetZenshaData()
                ElseIf (optKoyouKbn.Checked) Then
                    mstKoyouKbn.Visible = True
                    btnDateTimeCopy.Visible = True

                    '応急処置
                    '雇用区分の日付と所定労働時間をオンメモリの基本情報にコピーする
                    GetZenshaData()

                    '雇用区分１を選択更新表示
                    SetKoyouKbnData()
                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Runs on every path, including the early exits and the error branch.
            NkyCommon.SheetEditEnd(shtCalender, False)
        End Try

    End Sub

    '******************************************************************************
    ' イベント
    ' ------------------------------------------------------------------------------
    '******************************************************************************
    Private Sub mstKoyouKbn_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) _
        Handles mstKoyouKbn.SelectedTabChanged
        Try

            'ページの初期セット中ならば処理を終了してもとに戻す
            If Not m_hasInited Then
                Exit Sub
            End If

            If m_PageErrorResult Then
                '暦年エラーチェックが発生した際は、画面遷移処理を無視する
                m_PageErrorResult = False
                Exit Sub
            End If

            ' On error the previous tab is reselected. That raises this event again, and the
            ' m_PageErrorResult test above absorbs it.
            If (PageCheck()) Then
                'エラーが発生した場合

                'チェックOKとなるまでtablockをkeepする
                m_PageErrorResult = True

                '画面入力処理を中断し、最後の操作を取り消した上で以前の画面にもどす
                mstKoyouKbn.SelectedTab = e.PreviousSelectedTab
            Else
                'エラーが発生しない場合

                NkyCommon.SheetEditStrat(Nothing, shtCalender)

                '今まで書いたTABの内容はオンメモリーに書き込む
                GetKoyouKbnData()

                'マスターページのフォーカス位置の雇用区分も更新
                m_SelectKoyouKbnID = mstKoyouKbn.SelectedTab.Index + 1

                ' The tab index is zero-based, so tab 0 maps to category ID 1, matching the IDs
                ' 1–7 used in SetTabPageVisible; the ID is updated before the new tab's data
                ' loads.
                SetKoyouKbnData()

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtCalender, False)
        End Try

    End Sub

    '******************************************************************************
    ' イベント
    ' ------------------------------------------------------------------------------
    '******************************************************************************
    Private Sub btnDateTimeCopy_Click(sender As Object, e As EventArgs) Handles btnDateTimeCopy.Click
        Try
            'メッセージボックス
            Dim msgResult As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Con_DatetimeCopy", "", "", "", "", "", "")

            ' Only Yes copies; SetZenshaData then overwrites the shown category page with the
            ' company-wide values. SheetEditEnd still runs for any answer.
            If msgResult = Windows.Forms.DialogResult.Yes Then
                NkyCommon.SheetEditStrat(Nothing, shtCalender)

                SetZenshaData()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(shtCalender, False)
        End Try
    End Sub

    ''' <summary>
    ''' 雇用区分タブの表示を設定する
    ''' </summary>
    Private Sub SetTabPageVisible()
        Dim kName As String
        Dim bVisible As Boolean
        ' Category IDs 1–7 map to the seven tab pages; rows with other IDs are ignored.
        For Each drKoyouKbn As Nky.Data.NkyKoyouKbnData.M_NkyKoyouKbnRow In KoyouKbnData.M_NkyKoyouKbn
            kName = drKoyouKbn.KoyouKbnName
            ' An empty category name hides both the tab and its page.
            bVisible = Not drKoyouKbn.KoyouKbnName.Equals(String.Empty)
            Select Case drKoyouKbn.KoyouKbnID
                Case 1
                    tpcKoyouKbn1.Tab.Text = kName
                    tpcKoyouKbn1.Tab.Visible = bVisible
                    tpcKoyouKbn1.Visible = bVisible
                Case 2
                    tpcKoyouKbn2.Tab.Text = kName
                    tpcKoyouKbn2.Tab.Visible = bVisible
                    tpcKoyouKbn2.Visible = bVisible
                Case 3
                    tpcKoyouKbn3.Tab.Text = kName
                    tpcKoyouKbn3.Tab.Visible = bVisible
                    tpcKoyouKbn3.Visible = bVisible
                Case 4
                    tpcKoyouKbn4.Tab.Text = kName
                    tpcKoyouKbn4.Tab.Visible = bVisible
                    tpcKoyouKbn4.Visible = bVisible
                Case 5
                    tpcKoyouKbn5.Tab.Text = kName
                    tpcKoyouKbn5.Tab.Visible = bVisible
                    tpcKoyouKbn5.Visible = bVisible
                Case 6
                    tpcKoyouKbn6.Tab.Text = kName
                    tpcKoyouKbn6.Tab.Visible = bVisible
                    tpcKoyouKbn6.Visible = bVisible
                Case 7
                    tpcKoyouKbn7.Tab.Text = kName
                    tpcKoyouKbn7.Tab.Visible = bVisible
                    tpcKoyouKbn7.Visible = bVisible
            End Select
        Next
        'カーソル位置を一番初めに
        mstKoyouKbn.SelectedTab = mstKoyouKbn.Tabs(NullReplace.NInt(KoyouKbnData.M_NkyKoyouKbn.Compute("MIN(KoyouKbnID)", "ISNULL(KoyouKbnName, '') <> ''")) - 1)
        ' The first tab selected is the one with the lowest ID that has a name, at index ID − 1;
        ' m_SelectKoyouKbnID is kept in step with it.
        m_SelectKoyouKbnID = mstKoyouKbn.SelectedTab.Index + 1
    End Sub

    ''' <summary>
    ''' 全社カレンダ情報をページにセットする
    ''' </summary>
    Private Sub SetZenshaData()

        Dim basicInfo As Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow
        ' Company-wide settings come from the first basic-info row.
        basicInfo = BasicInfoData.M_NkyBasicInfo(0)

        '所定労働時間の設定(基本情報の再設定)
        txtShoteiRoudouTime.DBValue = basicInfo.NNichiShoteiRoudouJikan  '基本情報→M_NkyBasicInfoRowの再設定がObserverの更新してくれる

        '所定労働入力区分のセット
        If basicInfo.NShoteiRoudouInputKbn Is DBNull.Value Then
            ' A stored value other than 0 or 1 leaves both radio buttons as they were.
            optJikanKbn1.Checked = True 'デフォルトは新所定労働時間入力区分
        Else
            Select Case NullReplace.NInt(basicInfo.NShoteiRoudouInputKbn)
                Case NullReplace.NInt("0")
                    optJikanKbn1.Checked = True
                Case NullReplace.NInt("1")
                    optJikanKbn2.Checked = True
            End Select
        End If

        '上書きチェックに合わせて値のセット
        txtShoteiRoudouDayCount.DBValue = basicInfo.NTsukiShoteiRoudouNissu 'Mを更新したので双方向でカレンダシート上書きチェックと所定労働時間のセットが走る  
        ' The overwrite flag follows the stored value so the control knows whether the figure was
        ' entered by hand.
        txtShoteiRoudouDayCount.IsOverWrite = NullReplace.NBool(basicInfo.NTsukiShoteiRoudouNissuKbn)

        '上書きチェックに合わせて値のセット
        txtShoteiRoudouTimeCount.DBValue = basicInfo.NTsukiShoteiRoudouJikan 'Mを更新したので双方向でカレンダシート上書きチェックと所定労働時間のセットが走る  
        txtShoteiRoudouTimeCount.IsOverWrite = NullReplace.NBool(basicInfo.NTsukiShoteiRoudouJikanKbn)

        '全社のカレンダ情報セット
        For Each drCalender As Nky.Data.NkyCalenderData.M_NkyCalenderRow In CalenderData.M_NkyCalender
            ' Only months 1–12 are placed. The second sheet coordinate is the month − 1 column,
            ' and the first is the item row: 0 base days, 1 working days, 2 working hours, 3
            ' holidays.
            If NullReplace.NInt(drCalender.NTsuki) > 0 And NullReplace.NInt(drCalender.NTsuki) < 13 Then
                'セルロックの設定
                shtCalender.Controller.SetCellWriteOnly(New Position(0, NullReplace.NInt(drCalender.NTsuki) - 1), True)
                ' The cell is made write-only first, then set to the row's flag.
                shtCalender.Controller.SetCellWriteOnly(New Position(0, NullReplace.NInt(drCalender.NTsuki) - 1), NullReplace.NBool(drCalender.NKisanNissuKbn))
                '【打合せ➃】　若干短く（上書きできるだけとっておく）　1/22
                If shtCalender.Controller.IsCellWriteOnly(New Position(0, NullReplace.NInt(drCalender.NTsuki) - 1)) Then
                    ' The stored base day count is loaded only where the flag left the cell
                    ' write-only; otherwise the cell is not written here.
                    shtCalender.Controller.SetDBValue(New Position(0, NullReplace.NInt(drCalender.NTsuki) - 1), drCalender.NKisanNissu)
                End If

                shtCalender.Controller.SetDBValue(New Position(1, NullReplace.NInt(drCalender.NTsuki) - 1), drCalender.NShoteiRoudouNissu)

                shtCalender.Controller.SetCellWriteOnly(New Position(2, NullReplace.NInt(drCalender.NTsuki) - 1), True)
                shtCalender.Controller.SetCellWriteOnly(New Position(2, NullReplace.NInt(drCalender.NTsuki) - 1), NullReplace.NBool(drCalender.NShoteiRoudouJikanKbn))
                ' Working hours are written whatever the flag, unlike base days.
                shtCalender.Controller.SetDBValue(New Position(2, NullReplace.NInt(drCalender.NTsuki) - 1), drCalender.NShoteiRoudouJikan)

                shtCalender.Controller.SetDBValue(New Position(3, NullReplace.NInt(drCalender.NTsuki) - 1), drCalender.NShoteiKyujitsuNissu)
            End If
        Next

        'カレンダを計算する
        CalcCalender()

    End Sub

    ''' <summary>
    ''' 雇用区分のカレンダ情報をページにセットする
    ''' </summary>
    Private Sub SetKoyouKbnData()
        ' Column index for each calendar row, counted in the order the rows come back.
        Dim recCnt As Integer = 0

        Dim drsKoyouKbn As Nky.Data.NkyKoyouKbnData.M_NkyKoyouKbnRow() = _
            KoyouKbnData.M_NkyKoyouKbn.Select(FilterKoyouKbnID)
        '所定労働時間の設定
        txtShoteiRoudouTime.DBValue = drsKoyouKbn(0).NNichiShoteiRoudouJikan     '基本情報→M_NkyBasicInfoRowの再設定がObserverの更新してくれる
        '所定労働入力区分
        If (drsKoyouKbn(0).ShoteiRoudouInputKbn.Equals("0")) Then
            ' Index 0 requires at least one matching category row; an input category other than
            ' "0" or "1" leaves the radios unchanged.
            optJikanKbn1.Checked = True
        ElseIf (drsKoyouKbn(0).ShoteiRoudouInputKbn.Equals("1")) Then
            optJikanKbn2.Checked = True
        End If
        '上書きチェックに合わせて値のセット
        txtShoteiRoudouDayCount.DBValue = drsKoyouKbn(0).NTsukiShoteiRoudouNissu        'Mを更新したので双方向でカレンダシート上書きチェックと所定労働時間のセットが走る
        ' The category row's overwrite flags are used directly, without NullReplace as in
        ' SetZenshaData.
        txtShoteiRoudouDayCount.IsOverWrite = drsKoyouKbn(0).TsukiShoteiRoudouNissuKbn

        '上書きチェックに合わせて値のセット
        txtShoteiRoudouTimeCount.DBValue = drsKoyouKbn(0).NTsukiShoteiRoudouJikan      'Mを更新したので双方向でカレンダシート上書きチェックと所定労働時間のセットが走る
        txtShoteiRoudouTimeCount.IsOverWrite = drsKoyouKbn(0).TsukiShoteiRoudouJikanKbn

        '雇用区分のカレンダ情報セット
        Dim drsKoyouKbnCalender As Nky.Data.NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow() = _
            KoyouKbnCalenderData.M_NkyKoyouKbnCalender.Select(FilterKoyouKbnID)
        ' Columns follow the order Select returns the rows, not a month field in the row.
        For Each drCalender As Nky.Data.NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow In drsKoyouKbnCalender
            shtCalender.Controller.SetCellWriteOnly(New Position(0, recCnt), True)
            shtCalender.Controller.SetCellWriteOnly(New Position(0, recCnt), drCalender.KisanNissuKbn)
            '【打合せ➃】　若干短く（上書きできるだけとっておく）　1/22
            If shtCalender.Controller.IsCellWriteOnly(New Position(0, recCnt)) Then
                ' This SetDBValue overload carries an overflow message for values that do not fit
                ' the cell.
                shtCalender.SetDBValue(New Position(0, recCnt), drCalender.NKisanNissu, False, False, "オーバーフローが発生しました。")
            End If
            shtCalender.SetDBValue(New Position(1, recCnt), drCalender.NShoteiRoudouNissu, False, False, "オーバーフローが発生しました。")
            shtCalender.SetDBValue(New Position(2, recCnt), drCalender.NShoteiRoudouJikan, False, False, "オーバーフローが発生しました。")
            ' Here the hours value is written before the cell's write-only state is applied, the
            ' reverse of SetZenshaData.
            shtCalender.Controller.SetCellWriteOnly(New Position(2, recCnt), drCalender.ShoteiRoudouJikanKbn)
            shtCalender.SetDBValue(New Position(3, recCnt), drCalender.NShoteiKyujitsuNissu, False, False, "オーバーフローが発生しました。")

            recCnt += 1
        Next

        'カレンダを計算する
        CalcCalender()

    End Sub

End Class
